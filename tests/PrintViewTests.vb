Public Class PrintViewTests
    ''' <summary>The grid of data source strName in the newest preview form, or Nothing.</summary>
    Friend Shared Function PreviewGrid(ByVal strName As String) As DataGridView
        Application.DoEvents()
        Return Preview().Controls.Find(strName, True).OfType(Of DataGridView).FirstOrDefault()
    End Function

    Friend Shared Function Preview() As Form
        Return Application.OpenForms.Cast(Of Form).Last(Function(f) f.Text = "打印预览")
    End Function

    <Fact>
    Public Sub PreviewShowsTheViewAndTheDetailOrOnlyTheView()
        Dim dt As New DataTable("进库冷藏")
        dt.Columns.Add("ID", GetType(Integer)) : dt.Columns.Add("人员")
        dt.Rows.Add(1, "张三") : dt.Rows.Add(2, "李四")
        Dim detail As New DataTable("明细")
        detail.Columns.Add("编码") : detail.Rows.Add("CP001")
        OpenPrintView(New DataView(dt), "进库冷藏.rdlc", "PrintView", detail)
        Assert.Equal("进库冷藏.rdlc", Preview().Controls(0).Controls(0).Controls(0).Text)
        Assert.True(IO.File.Exists(IO.Path.Combine(ZalbeRa.AppFolder, "进库冷藏.rdlc")))
        Assert.Equal({"张三", "李四"}, PreviewGrid("PrintView").Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(1).Value).ToArray())
        Assert.Equal("CP001", PreviewGrid("PrintDetail").Rows(0).Cells(0).Value)
        Preview().Close()
        OpenPrintView(New DataView(dt), "进库冷藏.rdlc", "PrintView", Nothing)
        Assert.NotNull(PreviewGrid("PrintView"))
        Assert.Null(PreviewGrid("PrintDetail"))
        Preview().Close()
    End Sub
End Class
