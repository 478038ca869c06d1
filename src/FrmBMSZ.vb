Public Class FrmBMSZ
    Dim db As DataBase
    Dim dv As DataView
    Dim ADD_EDIT As Boolean
    Dim dt As DataTable
    Dim TABLE As String

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        btnClose.Click, tsbClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Double-clicking any cell, header cells included, runs the toolbar's edit handler, passing
    ''' Nothing for both sender and e.
    ''' </summary>
    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
        dgvInfo.CellDoubleClick
        tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        '添加序号
        Module1.dgvNo(dgvInfo, e)
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/B.md
    End Sub
End Class
