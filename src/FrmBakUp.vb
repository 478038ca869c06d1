''' <summary>
''' Form that closes itself when btnClose is clicked, and declares DataBase and DataView fields.
''' </summary>
Public Class FrmBakUp
    Dim db As DataBase
    Dim dv As DataView
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
