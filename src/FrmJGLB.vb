Public Class FrmJGLB
    Dim Connection As DataBase
    Dim dv As DataView
    Dim dt As DataTable
    Dim IsAdd As Boolean
    Dim Key As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub dgvInfo_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellContentDoubleClick
        ' Reuses the edit toolbar handler with Nothing arguments, so that handler must not read
        ' sender or e.
        tsbEdit_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Lacks a Handles clause; runs only when attached with AddHandler.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs)
        dgvNo(Me.dgvInfo, e)
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/B.md
    End Sub
End Class
