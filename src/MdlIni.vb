Imports System.IO
Imports System.Threading

''' <summary>
''' Reads start.ini beside the exe once: the database connection, the two database codes and the
''' single-copy setting.
''' </summary>
Module MdlIni
    Friend ConnectionString As String
    Private blnRead As Boolean
    Private mtxUnique As Mutex
    ''' <summary>
    ''' The folder of start.exe, which holds start.ini, schema.sql and the reports.
    ''' </summary>
    Friend ReadOnly AppFolder As String = Path.GetDirectoryName(GetType(Login).Assembly.Location)

    ''' <summary>
    ''' Later calls return at once. It never throws: shared constructors call it.
    ''' </summary>
    Public Sub Startup()
        If blnRead Then Exit Sub
        blnRead = True
        Dim ini As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Try
            For Each strLine As String In File.ReadAllLines(Path.Combine(AppFolder, "start.ini"))
                Dim i As Integer = strLine.IndexOf("="c)
                If i > 0 AndAlso Not strLine.StartsWith(";") Then ini(strLine.Substring(0, i).Trim()) = strLine.Substring(i + 1).Trim()
            Next
        Catch ex As IOException
        End Try
        ConnectionString = "Data Source=" & IniValue(ini, "Server") & ";Initial Catalog=" & IniValue(ini, "Database") & _
            ";User ID=" & IniValue(ini, "User") & ";Password=" & IniValue(ini, "Password") & ";"
        Login.HZDM = IniValue(ini, "HZDM")
        Login.zxdbm = IniValue(ini, "zxdbm")
        MdlStart.Ini只运行一个程序 = IniValue(ini, "只运行一个程序") = "1"
    End Sub

    Private Function IniValue(ByVal ini As Dictionary(Of String, String), ByVal strKey As String) As String
        Dim strValue As String = ""
        ini.TryGetValue(strKey, strValue)
        Return strValue
    End Function

    ''' <summary>
    ''' With only True, running=True takes the named mutex (False when another copy holds it) and
    ''' running=False releases it. With only False it does nothing.
    ''' </summary>
    Public Function IniUnique(ByVal only As Boolean, ByVal running As Boolean) As Boolean
        If Not only Then Return True
        If running Then
            Dim blnNew As Boolean
            mtxUnique = New Mutex(True, "企业管理系统.start", blnNew)
            Return blnNew
        End If
        If mtxUnique IsNot Nothing Then
            mtxUnique.Close()
            mtxUnique = Nothing
        End If
        Return True
    End Function
End Module
