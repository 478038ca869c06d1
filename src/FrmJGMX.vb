Public Class FrmJGMX
    Dim Connection As DataBase
    Dim dv As DataView
    Dim IsAdd As Boolean
    Dim Key As String
    Dim dt As DataTable

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub dgvInfo_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellContentDoubleClick
        ' Calls the edit handler with Nothing for sender and e, so it must not depend on them.
        tsbEdit_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' No Handles clause, so it runs only if attached with AddHandler.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs)
        dgvNo(Me.dgvInfo, e)
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/B.md
    End Sub
End Class
