Public Class DataTests
    <Fact>
    Public Sub GivenSqlWithDatabaseNamesGetdateAndConvertReadsBack()
        Dim db As New DataBase
        Dim dt As DataTable = db.GetDataTable("SELECT DDMXSNo,convert(decimal(18,2),DDMXTotalMoney/DDMXTotalCP) as pjdj,getdate() as rq FROM[DB_" & Login.HZDM & "].[dbo].[tb_DDMX]where[DDMXSNo]='DD001'")
        Assert.False(String.IsNullOrEmpty(dt.TableName))
        Assert.Equal(3.33D, CDec(dt.Rows(0)!pjdj))
        Assert.IsType(Of Date)(dt.Rows(0)!rq)
        Assert.InRange(db.ServerTime, Now.AddMinutes(-1), Now.AddMinutes(1))
    End Sub

    <Fact>
    Public Sub ParameterisedInsertAndUpdateCountTheirRows()
        Assert.Equal(1, SQLHelper.ExecuteNonQuery("insert into 部门表 (ID,编码,名称,拼音) select coalesce(max(ID),0)+1,@bm,@mc,'' from 部门表", New SqlParameter("@bm", "D'9"), New SqlParameter("@mc", "测试部")))
        Assert.Equal(1, SQLHelper.ExecuteNonQuery("update 部门表 set 名称=@mc where 编码=@bm", New SqlParameter("@bm", "D'9"), New SqlParameter("@mc", "测试二部")))
        Dim dt As DataTable = SQLHelper.ExecuteDataTable("select 名称 from 部门表 where 编码=@bm", New SqlParameter("@bm", "D'9"))
        Assert.Equal("测试二部", dt.Rows(0)!名称)
        Assert.Equal(1, SQLHelper.ExecuteNonQuery("delete from 部门表 where 编码=@bm", New SqlParameter("@bm", "D'9")))
    End Sub

    <Fact>
    Public Sub BadStatementRaisesAndTheConnectionStaysUsable()
        Dim db As New DataBase
        Assert.Throws(Of SqlException)(Function() db.GetDataTable("select nothere from 部门表"))
        Assert.Equal("生产部", db.GetDataTable("select 名称 from 部门表 where ID=1").Rows(0)!名称)
    End Sub

    <Fact>
    Public Sub BinddataAndBindAColumnKeepColumn11The部门ID()
        Dim dgv As New DataGridView
        Dim frm As New Form
        frm.Controls.Add(dgv)
        frm.Show()
        Dim db As New DataBase
        db.Binddata(dgv, "员工信息表", mysql)
        BindAColumn(dgv, "职位部门ID", mysql)
        Assert.Equal("select * from 员工信息表", mysql)
        Assert.Equal("职位部门ID", dgv.Columns(11).DataPropertyName)
        Assert.Equal(13, dgv.Columns(dgv.Columns.Count - 1).Index)
        Assert.Equal("生产部", dgv.Rows(0).Cells(13).FormattedValue)
        frm.Close()
    End Sub
End Class
