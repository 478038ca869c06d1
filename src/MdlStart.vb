''' <summary>
''' The start: the settings, the single-copy rule, the sign-in dialog, then the main window's
''' default instance, which other forms read through FrmMain.
''' </summary>
Module MdlStart
    Public Ini只运行一个程序 As Boolean

    <STAThread()> _
    Sub Main()
        MdlIni.Startup()
        If Not MdlIni.IniUnique(Ini只运行一个程序, True) Then
            MsgBox("程序已经在运行！", MsgBoxStyle.OkOnly, "系统提示:")
            Exit Sub
        End If
        Dim f As New FrmLogin
        f.ShowDialog()
        If f.bResult Then Application.Run(FrmMain)
    End Sub
End Module
