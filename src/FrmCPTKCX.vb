Public Class FrmCPTKCX
    Inherits System.Windows.Forms.Form
    Dim DV As DataView
    Dim MyDb As New DataBase
    Dim MyDt As DataTable

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        ' Close raises FormClosing first, so a handler can still cancel it.
        Me.Close()
    End Sub

End Class
