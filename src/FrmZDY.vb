Public Class FrmZDY
    Inherits Form

    Public Sub New(ByVal db As DataBase)
        ' TODO: gaps/A.md
    End Sub
End Class
