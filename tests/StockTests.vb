Public Class StockTests
    Private Const Rows As String = "delete from 入库表 where ID between 4901 and 4903; delete from 出库表 where ID between 4904 and 4906; " & _
        "delete from 冷库管理 where ID between 4907 and 4909; delete from 退库表 where ID=4910; delete from 进库冷藏 where ID=4911; delete from 进库冷藏明细 where MXID=4911; "
    Private Const Seed As String = Rows & _
        "insert into 入库表 (ID,类型,日期,名称) values (4901,'原料','2024-02-01','D9原料入'); insert into 入库表 (ID,类型,日期,名称) values (4902,'半成品','2024-02-01','D9半成品入'); " & _
        "insert into 入库表 (ID,类型,日期,名称) values (4903,'产品','2024-02-01','D9产品入'); insert into 出库表 (ID,类型,日期,名称) values (4904,'原料','2024-02-01','D9原料出'); " & _
        "insert into 出库表 (ID,类型,日期,名称) values (4905,'半成品','2024-02-01','D9半成品出'); insert into 出库表 (ID,类型,日期,名称) values (4906,'毛坯','2024-02-01','D9毛坯出'); " & _
        "insert into 冷库管理 (ID,编码,名称,类型) values (4907,'D9','D9产品存',1); insert into 冷库管理 (ID,编码,名称,类型) values (4908,'D9','D9半成品存',2); " & _
        "insert into 冷库管理 (ID,编码,名称,类型,有效期) values (4909,'D9','D9原料存',3,'2025-01-01'); insert into 退库表 (ID,日期,名称) values (4910,'2024-02-01','D9退库'); " & _
        "insert into 进库冷藏 (ID,进库日期,人员) values (4911,'2024-02-01','张三'); insert into 进库冷藏明细 (MXID,ID,KCID,sl,编码,HGS) values (4911,4911,1,1,'D9冷藏',1)"

    ''' <summary>As Sub Main does before any form opens.</summary>
    Public Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Shared Function Column(ByVal dgv As DataGridView, ByVal col As String) As String()
        Return dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(If(IsDBNull(r.Cells(col).Value), "", r.Cells(col).Value))).ToArray()
    End Function

    <Theory>
    <InlineData("FrmYLCK", "名称", "D9原料出"), InlineData("FrmYLCKCX", "名称", "D9原料出"), InlineData("FrmYLRKCX", "名称", "D9原料入")>
    <InlineData("FrmYLYXQ", "名称", "D9原料存"), InlineData("FrmBCPRK", "名称", "D9半成品入"), InlineData("FrmBCPRKCX", "名称", "D9半成品入")>
    <InlineData("FrmBCPCKCX", "名称", "D9半成品出"), InlineData("FrmBCPKC", "名称", "D9半成品存"), InlineData("FrmCPRK", "名称", "D9产品入")>
    <InlineData("FrmCPRKCX", "名称", "D9产品入"), InlineData("FrmCPKC", "名称", "D9产品存"), InlineData("FrmCPTK", "名称", "D9退库")>
    <InlineData("FrmCPTKCX", "名称", "D9退库"), InlineData("FrmCPCX", "编码", "D9冷藏"), InlineData("FrmCPMX", "编码", "D9冷藏")>
    Public Sub ListFormShowsTheRowsOfItsKind(ByVal form As String, ByVal col As String, ByVal mine As String)
        SQLHelper.ExecuteNonQuery(Seed)
        Dim f As Form = CType(Activator.CreateInstance(GetType(FrmCPKC).Assembly.GetType("企业管理系统." & form)), Form)
        f.Show()
        Application.DoEvents()
        Dim dgv As DataGridView = f.Controls.OfType(Of DataGridView).Single(Function(g) g.Dock = DockStyle.Fill)
        Assert.Equal({mine}, Column(dgv, col).Where(Function(v) v.StartsWith("D9")).ToArray())
        f.Close()
        SQLHelper.ExecuteNonQuery(Rows)
    End Sub

    <Fact>
    Public Sub SemiFinishedReceiptsNumberTheirRows()
        SQLHelper.ExecuteNonQuery(Seed)
        Dim f As New FrmBCPRK
        f.Show()
        f.dgvInfo.Refresh()
        Application.DoEvents()
        Dim n As Integer = f.dgvInfo.Rows.Count
        Assert.Equal(Enumerable.Range(1, n).Select(Function(i) CStr(i)).ToArray(), f.dgvInfo.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.HeaderCell.Value)).ToArray())
        f.Close()
        SQLHelper.ExecuteNonQuery(Rows)
    End Sub

    <Fact>
    Public Sub MpckAddsLinesToTheSlipAndItsQueryListsThem()
        Dim dh As String = "MP" & Now.ToString("HHmmssfff")
        Dim f As New FrmMPCK
        f.Show()
        Application.DoEvents()
        f.dtpDate.Value = New Date(2024, 3, 5, 14, 30, 0)
        f.txtDJH.Text = dh : f.txtDDBH.Text = "DD001" : f.txtRY.Text = "张三" : f.txtGX.Text = "工序一" : f.txtBZ.Text = "b'1"
        f.txtCP.Text = "毛坯一" : f.txtSL.Text = "5"
        f.btnAdd.PerformClick()
        f.txtCP.Text = "毛坯二" : f.txtSL.Text = "2.5"
        f.btnAdd.PerformClick()
        Assert.Equal({"毛坯一", "毛坯二"}, Column(f.dgvInfo, "名称"))
        Assert.Equal("", f.txtCP.Text & f.txtSL.Text)
        Dim dt As DataTable = SQLHelper.ExecuteDataTable("select * from 出库表 where 单号=@dh order by ID", New SqlParameter("@dh", dh))
        Assert.Equal(CInt(dt.Rows(0)("ID")) + 1, CInt(dt.Rows(1)("ID")))
        Assert.Equal({"毛坯", "DD001", "张三", "工序一", "b'1", "5", "2024-03-05 00:00"}, {CStr(dt.Rows(0)("类型")), CStr(dt.Rows(0)("订单编号")), _
            CStr(dt.Rows(0)("人员")), CStr(dt.Rows(0)("工序")), CStr(dt.Rows(0)("备注")), CStr(dt.Rows(0)("数量")), CDate(dt.Rows(0)("日期")).ToString("yyyy-MM-dd HH:mm")})
        f.Close()
        Dim q As New FrmMPCKCX
        q.Show()
        Application.DoEvents()
        Assert.Equal(2, Column(q.dgvInfo, "单号").Count(Function(v) v = dh))
        Assert.All(Column(q.dgvInfo, "类型"), Sub(v) Assert.Equal("毛坯", v))
        q.Close()
    End Sub

    <Fact>
    Public Sub MpckRefusesALineWithoutProductOrQuantity()
        Dim dh As String = "MQ" & Now.ToString("HHmmssfff")
        Dim f As New FrmMPCK
        f.Show()
        Application.DoEvents()
        f.txtDJH.Text = dh
        For Each entry As String() In {New String() {"毛坯一", ""}, New String() {"毛坯一", "0"}, New String() {"", "3"}}
            f.txtCP.Text = entry(0) : f.txtSL.Text = entry(1)
            Assert.True(Answered(DialogResult.OK, Sub() f.btnAdd.PerformClick()).Count = 1)
            Assert.Equal(entry(0), f.txtCP.Text)
        Next
        Assert.Equal(0, SQLHelper.ExecuteDataTable("select * from 出库表 where 单号=@dh", New SqlParameter("@dh", dh)).Rows.Count)
        f.Close()
    End Sub
End Class
