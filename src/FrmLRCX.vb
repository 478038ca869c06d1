Imports System.Data.SqlClient
Public Class FrmLRCX
    Dim DB As DataBase
    Dim DV As DataView
    Dim DT As DataTable
    Dim sDJ, sCP As String

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fires for every visible row on each repaint, so dgvNo runs often.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs)
        Call dgvNo(dgvInfo, e)
    End Sub

    ''' <summary>
    ''' No Handles clause, so this hides dgvCP only if attached with AddHandler.
    ''' </summary>
    Private Sub dgvCP_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dgvCP.Visible = False
    End Sub
End Class
