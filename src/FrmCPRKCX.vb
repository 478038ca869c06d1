Public Class FrmCPRKCX

    Dim dvInfo As DataView

    Dim db As DataBase
    Dim dtInfo As DataTable

    ''' <summary>
    ''' Runs once, before this form type is first used.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class
