Public Class FrmCPKC

    Private dv As DataView
    Private db As DataBase

    Dim dt As DataTable

    Dim sqlstring As String

    Private Sub tsbexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Runs after each row is painted, so whatever dgvNo draws stays on top of that row.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Call dgvNo(Me.dgvInfo, e)
    End Sub


End Class
