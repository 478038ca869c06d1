Imports Microsoft.Win32.Registry
Imports System.Data.SqlClient

Public Class FrmLogin
    Public Shared RemainDay As Long
    Dim DB As DataBase
    Private DV, dv2 As DataView
    Private DevNotify As DeviceNotify
    Public bResult As Boolean
    Dim sZGBM As String

    ''' <summary>
    ''' Ends the whole application, not only this form. No Handles clause wires it here.
    ''' </summary>
    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Application.Exit()
    End Sub

End Class
