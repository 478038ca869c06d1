Imports System.Data.SqlClient

Public Class FrmGXRBB
    Dim db As DataBase

    Dim dvMain As DataView
    Dim dtCP As DataTable

    Dim strBM As String
    Dim strZDM As String

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs)
        dgvNo(dgvInfo, e)
    End Sub

    ''' <summary>
    ''' Any click on a lookup cell only hides the grid; this handler does not read the clicked
    ''' value.
    ''' </summary>
    Private Sub dgvCP_CellClick(ByVal sender As Object, ByVal e As System.EventArgs)
        dgvCP.Visible = False
    End Sub

End Class
