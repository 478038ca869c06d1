Public Class FrmUser
    '数据连接
    Private db As DataBase
    Private dvUser As DataView
    Private strKey As String
    ''' <summary>
    ''' The Quit and Return buttons share this handler; both only close the form.
    ''' </summary>
    Private Sub btnQuit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuit.Click, btnReturn.Click
        Me.Close()
    End Sub
End Class
