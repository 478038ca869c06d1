''' <summary>
''' The database codes handed to DataBase.DbDowith.
''' </summary>
Public Class SQLInfo
    Public HZdm, Zxdm As String
End Class
