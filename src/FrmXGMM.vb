Imports System.Windows.Forms
Imports System.Data.SqlClient

''' <summary>
''' Form for changing the signed-in user's password.
''' </summary>
Public Class FrmXGMM
    Dim db As DataBase
    '-------------------------------------------------------------------------------------------
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing saves nothing, so anything typed in the password boxes is discarded.
        Me.Close()
    End Sub

    '-------------------------------------------------------------------------------------------
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

    End Sub

End Class
