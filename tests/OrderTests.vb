''' <summary>
''' Checks the order, dispatch, acceptance, bill and report forms against the tables they read and
''' write. Tests seed rows with IDs or numbers in the 900s, drive menu items, radio buttons, text
''' boxes and date pickers, and compare grid contents read through Column with values read back
''' through Scalar. Pick and Column share one rule: Column leaves out the grid's new row, and since
''' a DataGridView keeps that row last, an index into Column's array is also a valid row index.
''' </summary>
Public Class OrderTests
    ''' <summary>
    ''' Returns the first cell of the first row; count(*) queries always give exactly one row.
    ''' </summary>
    Private Shared Function Scalar(ByVal sql As String) As Object
        Return SQLHelper.ExecuteDataTable(sql).Rows(0).Item(0)
    End Function

    ''' <summary>Makes the row whose col reads value the current row, as a click on it would.</summary>
    Private Shared Sub Pick(ByVal dgv As DataGridView, ByVal col As String, ByVal value As String)
        ' IndexOf gives -1 for a value not listed, and Rows(-1) throws, so a wrong value fails at
        ' the pick itself.
        dgv.CurrentCell = dgv.Rows(Array.IndexOf(Column(dgv, col), value)).Cells(col)
    End Sub

    ''' <summary>
    ''' Each case opens a list form by name and expects its docked grid to hold the named column and
    ''' one row per row counted by the paired SQL.
    ''' </summary>
    <Theory>
    <InlineData("FrmXSDD", "DDMXSNo", "select count(*) from tb_DDMX")>
    <InlineData("FrmDDFH", "产品编码", "select count(*) from 发货明细表")>
    <InlineData("FrmDDRK", "批号", "select count(*) from 入库表 where 类型='原料'")>
    <InlineData("FrmCGKD", "货品编码", "select count(*) from 验收明细表")>
    <InlineData("FrmYWZD", "业务类型", "select count(*) from 业务帐单表")>
    <InlineData("FrmYGZ", "进库日期", "select count(*) from 检索冷藏")>
    Public Sub ListFormsShowTheirTableOnLoad(ByVal form As String, ByVal col As String, ByVal countSql As String)
        ' Two 入库表 rows of different 类型 are inserted for every case; only the FrmDDRK count is
        ' limited to 原料, so that grid must leave the 产品 row out.
        SQLHelper.ExecuteNonQuery("insert into 入库表 (ID, 类型, 单号) values (901, '原料', 'RK901'); insert into 入库表 (ID, 类型, 单号) values (902, '产品', 'RK902')")
        ' The type is looked up by name in the application assembly; an unknown name makes GetType
        ' return Nothing and CreateInstance throw.
        Dim f As Form = CType(Activator.CreateInstance(GetType(FrmXSDD).Assembly.GetType("企业管理系统." & form)), Form)
        f.Show()
        Application.DoEvents()
        ' Single requires exactly one fill-docked grid directly on the form.
        Dim dgv As DataGridView = f.Controls.OfType(Of DataGridView).Single(Function(g) g.Dock = DockStyle.Fill)
        Assert.True(dgv.Columns.Contains(col))
        ' Rows.Count includes a new row if the grid allows adding, so the equal count also
        ' requires the grid to show none.
        Assert.Equal(CInt(Scalar(countSql)), dgv.Rows.Count)
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 入库表 where ID in (901, 902)")
    End Sub

    <Fact>
    Public Sub BusinessBillsListByDate()
        ' One bill lies before the search range and one on its last day; only YW902 is expected,
        ' so the end date counts as inside the range.
        SQLHelper.ExecuteNonQuery("insert into 业务帐单表 values (901, 'YW901', '2024-03-01', '销售', '客户一', 100); insert into 业务帐单表 values (902, 'YW902', '2024-05-01', '采购', '供应商一', 50)")
        Dim f As FrmYWZD = Shown(New FrmYWZD)
        f.dtpBeginDate.Value = #4/1/2024# : f.dtpEndDate.Value = #5/1/2024#
        f.btnFind.PerformClick()
        ' Only YW9 numbers are compared, so other bills in the range do not affect the check.
        Assert.Equal({"YW902"}, Column(f.dgvInfo, "单号").Where(Function(v) v.StartsWith("YW9")).ToArray())
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 业务帐单表 where ID in (901, 902)")
    End Sub

    <Fact>
    Public Sub ApprovingViewingAndCancellingAnOrder()
        ' Two lines for DD901 whose quantities 2 and 1 and amounts 4 and 6 fit the later
        ' expectations: quantity 3, amount 10.00 and average price 10 / 3, shown as 3.33.
        SQLHelper.ExecuteNonQuery("insert into tb_DDB values ('DD901', '2024-02-01', '本地', ''); insert into tb_DDMX values ('DD901', 'CP001', '李四', 2, 4); insert into tb_DDMX values ('DD901', 'CP001', '李四', 1, 6)")
        Dim f As FrmXSDDGL = Shown(New FrmXSDDGL)
        Pick(f.dgvInfo, "DDDM", "DD901")
        ' Answering No to the first box must stop the audit, leaving no tb_DCDDOC row.
        Assert.Equal(1, Answered(DialogResult.No, Sub() f.tsmDDSH.PerformClick()).Count)
        Assert.Equal(0, CInt(Scalar("select count(*) from tb_DCDDOC where DCDDMXNo='DD901'")))
        ' Yes leads to a second box; the audit must copy both lines into tb_DCDDMX and set state
        ' 1.
        Assert.Equal(2, Answered(DialogResult.Yes, Sub() f.tsmDDSH.PerformClick()).Count)
        Assert.Equal(2, CInt(Scalar("select count(*) from tb_DCDDMX where DCDDMXNo='DD901'")))
        Assert.Equal("1", Scalar("select DCDDMXState from tb_DCDDOC where DCDDMXNo='DD901'"))
        ' dgvMX is emptied first so the check proves tsmCKMX fills it.
        f.dgvMX.DataSource = Nothing
        f.tsmCKMX.PerformClick()
        Assert.Equal({"DD901"}, Column(f.dgvMX, "DCDDMXNo"))
        ' 10 / 3 is 3.333…, stored or shown rounded to 3.33.
        Assert.Equal(3.33, CDbl(f.dgvMX.Rows(0).Cells("pjdj").Value))
        Assert.Equal("数量：3", f.tslSL.Text)
        Assert.Equal("金额：10.00", f.tslJE.Text)
        ' tsmBD must set the state back to 0 while the detail grid keeps the order.
        f.tsmBD.PerformClick()
        Assert.Equal("0", Scalar("select DCDDMXState from tb_DCDDOC where DCDDMXNo='DD901'"))
        Assert.Equal({"DD901"}, Column(f.dgvMX, "DCDDMXNo"))
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from tb_DDB where DDDM='DD901'; delete from tb_DDMX where DDMXSNo='DD901'; delete from tb_DCDDMX where DCDDMXNo='DD901'; delete from tb_DCDDOC where DCDDMXNo='DD901'")
    End Sub

    <Fact>
    Public Sub DispatchBillsOpenByNumberOrDateAndShowTheirLines()
        ' One dispatch bill inside the search day and one line for it.
        SQLHelper.ExecuteNonQuery("insert into 发货单表 values (901, 'FH901', '2023-06-10', '客户一', '未审核'); insert into 发货明细表 values (901, 'FH901', 'CP002', '产品二', 2, 10, 20)")
        Dim f As FrmFHDCX = Shown(New FrmFHDCX)
        Assert.Equal(CInt(Scalar("select count(*) from 发货单表")), f.dgvInfo.Rows.Count)
        ' The date group stays disabled until the date radio button is checked.
        Assert.False(f.GroupBox1.Enabled)
        f.dtpBegin.Value = #6/10/2023# : f.dtpEnd.Value = #6/10/2023#
        ' Checking the radio button alone must run the search; no find button is pressed.
        f.rdbDate.Checked = True
        Assert.True(f.GroupBox1.Enabled)
        Assert.Equal({"FH901"}, Column(f.dgvInfo, "单号"))
        ' The asterisk is no wildcard here: the number search must find nothing.
        f.txtDDH.Text = "F*"
        f.rdbID.Checked = True
        Assert.Empty(Column(f.dgvInfo, "单号"))
        ' A trailing quote must simply find nothing.
        f.txtDDH.Text = "FH9'"
        ' Setting Checked to the value it already has raises no CheckedChanged, so rdbDate is
        ' checked first to make checking rdbID search again.
        f.rdbDate.Checked = True : f.rdbID.Checked = True
        Assert.Empty(Column(f.dgvInfo, "单号"))
        ' FH9 must find FH901 and nothing else.
        f.txtDDH.Text = "FH9"
        f.rdbDate.Checked = True : f.rdbID.Checked = True
        Assert.Equal({"FH901"}, Column(f.dgvInfo, "单号"))
        ' Double-clicking the list must load the current bill's lines into dgvMX.
        Raise(f.dgvInfo, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"CP002"}, Column(f.dgvMX, "产品编码"))
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 发货单表 where ID=901; delete from 发货明细表 where ID=901")
    End Sub

    <Fact>
    Public Sub ReprintingADispatchBillPreviewsItAndItsLines()
        Dim f As FrmFHDCX = Shown(New FrmFHDCX)
        ' FH001 and its line CP001 must already exist in the database; tsmBD opens a print preview
        ' for it.
        Pick(f.dgvInfo, "单号", "FH001")
        f.tsmBD.PerformClick()
        ' The control three levels down in the preview must carry the report file name.
        Assert.Equal("发货单.rdlc", Preview().Controls(0).Controls(0).Controls(0).Text)
        ' PreviewGrid finds the grids for the PrintView and PrintDetail data sources; each must
        ' hold only FH001 or its line.
        Assert.Equal({"FH001"}, Column(PreviewGrid("PrintView"), "单号"))
        Assert.Equal({"CP001"}, Column(PreviewGrid("PrintDetail"), "产品编码"))
        Preview().Close()
        ' With a number that matches nothing the list is empty, and tsmBD must then return without
        ' throwing.
        f.txtDDH.Text = "无此单"
        f.rdbDate.Checked = True : f.rdbID.Checked = True
        f.tsmBD.PerformClick()
        f.Close()
    End Sub

    <Fact>
    Public Sub AuditingADispatchBillAsksThenMarksIt()
        SQLHelper.ExecuteNonQuery("insert into 发货单表 values (902, 'FH902', '2023-06-10', '客户一', '未审核')")
        Dim f As FrmFHDCX = Shown(New FrmFHDCX)
        Pick(f.dgvInfo, "单号", "FH902")
        ' Answering No to the first box must leave the bill at 未审核.
        Assert.Equal(1, Answered(DialogResult.No, Sub() f.tsmFHSH.PerformClick()).Count)
        Assert.Equal("未审核", Scalar("select 状态 from 发货单表 where ID=902"))
        ' Yes answers two boxes and must mark the bill both in the table and in its grid row.
        Assert.Equal(2, Answered(DialogResult.Yes, Sub() f.tsmFHSH.PerformClick()).Count)
        Assert.Equal("已审核", Scalar("select 状态 from 发货单表 where ID=902"))
        ' The grid row is found again by number after the audit rather than by an index kept from
        ' before.
        Assert.Equal("已审核", f.dgvInfo.Rows(Array.IndexOf(Column(f.dgvInfo, "单号"), "FH902")).Cells("状态").Value)
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 发货单表 where ID=902")
    End Sub

    <Fact>
    Public Sub AcceptanceBillsFilterByNumberDateAndStatus()
        SQLHelper.ExecuteNonQuery("insert into 验收单表 values (901, 'YS901', '2023-06-10', '供应商一', '未审核'); insert into 验收明细表 values (901, 'YS901', 'HP001', '原料一', 5, 5, 2, ''); insert into 验收明细表 values (902, 'YS901', 'HP002', '原料二', 3, 3, 1, '')")
        Dim f As FrmCGYSD = Shown(New FrmCGYSD)
        ' Typing the number alone must filter the list and load the lines of the bill found.
        f.txtDDH.Text = "YS9"
        Assert.Equal({"YS901"}, Column(f.dgvLB, "单号"))
        Assert.Equal(2, f.dgvMX.Rows.Count)
        ' Index 1 of the status box must exclude this unaudited bill, and the lines grid must
        ' empty along with the list.
        f.cboStatus.SelectedIndex = 1
        Assert.Empty(Column(f.dgvLB, "单号"))
        Assert.Equal(0, f.dgvMX.Rows.Count)
        f.cboStatus.SelectedIndex = 0
        ' A range of only the day after the bill finds nothing.
        f.dtpBegin.Value = #6/11/2023# : f.dtpEnd.Value = #6/11/2023#
        f.rdbDate.Checked = True
        Assert.True(f.GroupBox1.Enabled)
        Assert.Empty(Column(f.dgvLB, "单号"))
        ' Moving the begin date back to the bill's day brings it back, so both ends of the range
        ' are inclusive.
        f.dtpBegin.Value = #6/10/2023#
        Assert.Equal({"YS901"}, Column(f.dgvLB, "单号"))
        Assert.Equal(2, f.dgvMX.Rows.Count)
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 验收单表 where ID=901; delete from 验收明细表 where ID in (901, 902)")
    End Sub

    <Fact>
    Public Sub AuditingAnAcceptanceBillMarksIt()
        SQLHelper.ExecuteNonQuery("insert into 验收单表 values (902, 'YS902', '2023-06-10', '供应商一', '未审核')")
        Dim f As FrmCGYSD = Shown(New FrmCGYSD)
        f.txtDDH.Text = "YS902"
        ' Yes answers both boxes; the status change must show in the list without reopening it.
        Assert.Equal(2, Answered(DialogResult.Yes, Sub() f.tsmYSSH.PerformClick()).Count)
        Assert.Equal("已审核", Scalar("select 状态 from 验收单表 where ID=902"))
        ' Row 0 is the only bill listed after the number filter.
        Assert.Equal("已审核", f.dgvLB.Rows(0).Cells("状态").Value)
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 验收单表 where ID=902")
    End Sub

    <Fact>
    Public Sub SavingAndDeletingAnAcceptanceLine()
        SQLHelper.ExecuteNonQuery("insert into 验收单表 values (903, 'YS903', '2023-06-10', '供应商一', '未审核'); insert into 验收明细表 values (903, 'YS903', 'HP001', '原料一', 5, 5, 2.5, '破损'); insert into 验收明细表 values (904, 'YS903', 'HP002', '原料二', 3, 3, 1, '')")
        Dim f As FrmCGYSD = Shown(New FrmCGYSD)
        f.txtDDH.Text = "YS903"
        Pick(f.dgvMX, "ID", "903")
        f.txtYSSL.Text = "8"
        f.btnSave.PerformClick()
        Dim r As DataRow = SQLHelper.ExecuteDataTable("select 验收数量, 验收单价, 备注 from 验收明细表 where ID=903").Rows(0)
        ' Quantity becomes 8 and the price stays 2.5.
        Assert.Equal({8.0, 2.5}, {CDbl(r(0)), CDbl(r(1))})
        Assert.Equal("破损", r(2))
        Pick(f.dgvMX, "ID", "904")
        ' Answering No must keep both lines; the line is picked again before the Yes attempt.
        Assert.Equal(1, Answered(DialogResult.No, Sub() f.btnDelete.PerformClick()).Count)
        Assert.Equal(2, f.dgvMX.Rows.Count)
        Pick(f.dgvMX, "ID", "904")
        Assert.Equal(1, Answered(DialogResult.Yes, Sub() f.btnDelete.PerformClick()).Count)
        Assert.Equal(0, CInt(Scalar("select count(*) from 验收明细表 where ID=904")))
        Assert.Equal({"903"}, Column(f.dgvMX, "ID"))
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 验收单表 where ID=903; delete from 验收明细表 where ID=903")
    End Sub

    <Fact>
    Public Sub ChoosingACustomerFillsItsNameAndHidesTheList()
        ' A supplier row is inserted so the test can check that the customer list leaves suppliers
        ' out.
        SQLHelper.ExecuteNonQuery("insert into tb_DWXX values (901, 'GY901', '供应商九', 'gyj', '供应商', '', '')")
        Dim f As FrmCCBS = Shown(New FrmCCBS)
        Assert.DoesNotContain("供应商九", Column(f.dgvKH, "DWMC"))
        Pick(f.dgvKH, "DWMC", "客户一")
        ' The double-click is raised for the current row's index, as a real double-click on that
        ' row would.
        Raise(f.dgvKH, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, f.dgvKH.CurrentRow.Index))
        Assert.Equal("客户一", f.txtPY.Text)
        ' Choosing must put the name into txtPY and hide the list.
        Assert.False(f.dgvKH.Visible)
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from tb_DWXX where ID=901")
    End Sub

    <Fact>
    Public Sub MonthlyReportFiltersByDateCategoryAndWorkshop()
        ' Dates are relative to today: the form's default range is expected to include a day
        ' exactly one year back but not the day before it.
        Dim d As Date = Today.AddYears(-1)
        ' 901 and 903 are A类 lines for 张三 and 902 a B类 line for 王五; 903 is dated a day earlier
        ' than the others.
        SQLHelper.ExecuteNonQuery("insert into 进库冷藏 values (901, @d, '张三'); insert into 进库冷藏 values (902, @d, '王五'); insert into 进库冷藏 values (903, @e, '张三'); " & _
            "insert into 进库冷藏明细 (MXID, ID, KCID, lb, 编码) values (901, 901, 1, 'A类', 'DD902'); insert into 进库冷藏明细 (MXID, ID, KCID, lb, 编码) values (902, 902, 1, 'B类', 'DD902'); " & _
            "insert into 进库冷藏明细 (MXID, ID, KCID, lb, 编码) values (903, 903, 1, 'A类', 'DD903')", New SqlParameter("@d", d), New SqlParameter("@e", d.AddDays(-1)))
        Dim f As FrmYBB = Shown(New FrmYBB)
        ' mine ignores all other rows, so the checks hold whatever else the tables contain.
        Dim mine As Func(Of String()) = Function() Column(f.dgvInfo, "ID").Where(Function(id) {"901", "902", "903"}.Contains(id)).ToArray()
        Assert.Equal({"901", "902"}, mine())
        Assert.Contains("B类", f.cboLB.Items.Cast(Of String))
        ' With B类 chosen and the workshop filter on, nothing is expected, so 902 must not belong
        ' to workshop 1.
        f.cboLB.SelectedItem = "B类"
        f.cboCJ.SelectedValue = 1
        f.chkCJ.Checked = True
        Assert.Empty(mine())
        f.chkCJ.Checked = False
        Assert.Equal({"902"}, mine())
        f.cboLB.SelectedIndex = 0
        f.chkCJ.Checked = True
        Assert.Equal({"901"}, mine())
        ' 901's 车间 must read 生产部, the name shown for workshop value 1.
        Assert.Equal("生产部", f.dgvInfo.Rows(Array.IndexOf(Column(f.dgvInfo, "ID"), "901")).Cells("车间").Value)
        ' Moving the begin date back a day and pressing find must add 903 while the A类 and
        ' workshop filters still hold.
        f.dtpBegin.Value = d.AddDays(-1)
        f.btnFind.PerformClick()
        Assert.Equal({"901", "903"}, mine())
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 进库冷藏 where ID between 901 and 903; delete from 进库冷藏明细 where MXID between 901 and 903")
    End Sub
End Class
