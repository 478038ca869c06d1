''' <summary>
''' The employee selected in FrmRYSZ: its ID and name.
''' </summary>
Public Class RYDR
    Public Shared strBH, strYGXM As String
End Class
