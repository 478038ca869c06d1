' Loads every row of 检索冷藏 through DataBase into the dgvInfo grid when the form opens, passes each
' painted row to dgvNo, and closes on btnQuit.
Imports System.Data.SqlClient
Public Class FrmNYTJB
    Private db As DataBase
    Private dv As DataView
    Private dt As DataTable

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Call dgvNo(dgvInfo, e)
    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub

    Private Sub FrmNYTJB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' db, dt and dv are created only here, so they stay Nothing until the form has loaded.
        db = New DataBase
        dt = db.GetDataTable("select * from 检索冷藏")
        dv = New DataView(dt)
        dgvInfo.DataSource = dv
    End Sub
End Class
