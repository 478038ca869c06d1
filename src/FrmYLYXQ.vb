Option Strict On
Imports Microsoft.Reporting.WinForms
''' <summary>
''' Stock-by-expiry report form: one date picker filter; controls are declared in the designer
''' partial.
''' </summary>
Public Class FrmYLYXQ
    Dim DVInfo As DataView
    Dim Db As DataBase
    Dim ComboDT As DataTable

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub
End Class
