Imports System.Data.SqlClient
Public Class FrmYLCKCX
    Private dataView As DataView
    Private bc As DataBase
    Private table As DataTable
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        ' Close raises FormClosing first, so a handler there can still cancel it.
        Me.Close()
    End Sub
End Class
