Imports UserControlmh
Public Class FrmDY
    Dim db As DataBase
    Dim dvInfo As DataView
    ''' <summary>
    ''' Shared fields keep their values after the dialog closes and are the same for every instance.
    ''' </summary>
    Public Shared strSource, strPY As String
    Public Shared dtXX As New DataTable

    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub FrmDY_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        FilterData()
    End Sub

    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        ' Both arguments are Nothing, so ConfirmSelection must not rely on them.
        ConfirmSelection(Nothing, Nothing)
    End Sub

    Private Sub FilterData()
        ' TODO: gaps/A.md
    End Sub

    Private Sub ConfirmSelection(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/A.md
    End Sub
End Class
