Public Partial Class FrmCKSZ

    Private db As DataBase
    Private dvInfo As System.Data.DataView
    Private dvLB As System.Data.DataView
    Private blnEdit As Boolean
    Private dtInfo As System.Data.DataTable
    Private strSQL As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Passes Nothing for sender and e, so tsbEdit_Click must not read either one.
    ''' </summary>
    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(Me.dgvInfo, e)
    End Sub

    ''' <summary>
    ''' Focus given to txtPY is passed straight to btnSave, so the field cannot be typed into.
    ''' </summary>
    Private Sub txtPY_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPY.GotFocus
        Me.btnSave.Focus()
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/B.md
    End Sub
End Class
