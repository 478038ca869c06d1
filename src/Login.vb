''' <summary>
''' The two database codes from start.ini: HZDM names the company database, zxdbm the unit one.
''' </summary>
Public Class Login
    Public Shared HZDM, zxdbm As String
End Class
