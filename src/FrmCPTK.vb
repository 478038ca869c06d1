Public Class FrmCPTK
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each form holds its own DataBase instance, created with the form.
    ''' </summary>
    Dim MyDB As New DataBase
    Dim MyDV As DataView
    Dim cn As SqlClient.SqlConnection
    Dim dt As DataTable
    Dim bm As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
