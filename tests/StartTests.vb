<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    ''' <summary>A grid bound to three rows, on a shown form, its RowPostPaint handed to handler.</summary>
    Friend Shared Function ShownGrid(ByVal handler As DataGridViewRowPostPaintEventHandler) As DataGridView
        Dim dt As New DataTable("t")
        dt.Columns.Add("编码") : dt.Columns.Add("名称")
        dt.Rows.Add("001", "张三") : dt.Rows.Add("002", "李四") : dt.Rows.Add("103", "王五")
        Dim dgv As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
        If handler IsNot Nothing Then AddHandler dgv.RowPostPaint, handler
        Dim frm As New Form
        frm.Controls.Add(dgv)
        frm.Show()
        dgv.DataSource = dt
        Application.DoEvents()
        Return dgv
    End Function

    <Fact>
    Public Sub DgvNoNumbersEachPaintedRow()
        Dim dgv As DataGridView = ShownGrid(Sub(s, e) dgvNo(CType(s, DataGridView), e))
        dgv.Refresh()
        Application.DoEvents()
        Assert.Equal({"1", "2", "3"}, dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.HeaderCell.Value)).ToArray())
        dgv.FindForm.Close()
    End Sub

    <Fact>
    Public Sub QuickFindRecMatchesTheColumnStartFindRecAnyCell()
        Dim dgv As DataGridView = ShownGrid(Nothing)
        QuickFindRec(dgv, "10", 0)
        Assert.Equal(2, dgv.CurrentRow.Index)
        QuickFindRec(dgv, "李", 0)
        Assert.Equal(2, dgv.CurrentRow.Index)
        FindRec(dgv, "李")
        Assert.Equal(1, dgv.CurrentRow.Index)
        Assert.True(dgv.Rows(1).Selected)
        dgv.FindForm.Close()
    End Sub

    <Fact>
    Public Sub StartupReadsStartIniIntoLoginAndTheConnection()
        ZalbeRa.Startup()
        Assert.Equal("01", Login.HZDM)
        Assert.Equal("01", Login.zxdbm)
        Assert.False(MdlStart.Ini只运行一个程序)
        Assert.Contains("Data Source=127.0.0.1,", ZalbeRa.ConnectionString)
    End Sub
End Class
