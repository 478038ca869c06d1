''' <summary>
''' On load, fetches every row of 退库表 through the DataBase helper, sorted descending by 日期, and
''' binds it to dgvInfo via a DataView; the tsbClose button closes the form.
''' </summary>
Public Class FrmCPTKCX
    Inherits System.Windows.Forms.Form
    Dim DV As DataView
    Dim MyDb As New DataBase
    Dim MyDt As DataTable
    Private Sub FrmCPTKCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyDt = MyDb.GetDataTable("select * from 退库表 order by 日期 desc")
        DV = New DataView(MyDt)
        dgvInfo.DataSource = DV
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        ' Close raises FormClosing first, so a handler can still cancel it.
        Me.Close()
    End Sub

End Class
