Public Class FrmBHGYY
    Dim mDB As DataBase
    Dim mDV As DataView
    Dim mDT As DataTable
    Dim ADD_EDIT As Boolean
    Dim result As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        btnClose.Click, tsbClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Double-clicking any cell, header cells included, takes the same edit path as the toolbar
    ''' button, with sender and e passed as Nothing.
    ''' </summary>
    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
    dgvInfo.CellDoubleClick
        tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        '添加序号
        Module1.dgvNo(dgvInfo, e)
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/B.md
    End Sub
End Class
