''' <summary>
''' Form that closes itself when its close button is clicked.
''' </summary>
Public Class FrmOption
    Private db As DataBase
    Private dv1 As DataView
    Private dv2 As DataView

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
