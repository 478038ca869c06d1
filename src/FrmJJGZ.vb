Public Class FrmJJGZ
    Dim Connection As DataBase
    Dim dv As DataView
    Dim dt As DataTable
    Dim DvData As DataView

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when attached with AddHandler.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs)
        dgvNo(Me.dgvInfo, e)
    End Sub
End Class
