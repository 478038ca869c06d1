Imports System.Data.SqlClient
''' <summary>
''' FrmLRCX reads 检索冷藏, the same source as FrmKJLR, and shows it in dgvInfo through a DataView.
''' </summary>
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
    Private Sub dgvInfo_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Call dgvNo(dgvInfo, e)
    End Sub

    Private Sub dgvCP_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvCP.LostFocus
        ' The pop-up grid hides itself once focus moves away, so it never stays over the form.
        dgvCP.Visible = False
    End Sub

    Private Sub FrmLRCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DB = New DataBase
        ' The full table is read once when the form opens.
        DT = DB.GetDataTable("select * from 检索冷藏")
        DV = New DataView(DT)
        dgvInfo.DataSource = DV
    End Sub
End Class
