' On load, reads every row of 检索冷藏 into a view shown in the dgvInfo grid; clicking any cell of
' dgvCP hides that grid, and the quit button closes the form.
Imports System.Data.SqlClient

Public Class FrmGXRBB
    Dim db As DataBase

    Dim dvMain As DataView
    Dim dtCP As DataTable

    Dim strBM As String
    Dim strZDM As String

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub

    Private Sub dgvCP_CellClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCP.CellClick
        dgvCP.Visible = False
    End Sub

    Private Sub FrmGXRBB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' db is created only here, so it is Nothing until the form has loaded.
        db = New DataBase
        dvMain = db.GetDataView("select * from 检索冷藏")
        ' The grid is bound to the DataView, not a table, so any sort or filter set on dvMain
        ' shows in dgvInfo.
        dgvInfo.DataSource = dvMain
    End Sub
End Class
