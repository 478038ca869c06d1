Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Queries records between the dtpBegin and dtpEnd dates, with print, copy and delete.
''' </summary>
Public Class FrmXMCX
    Dim db As DataBase
    Dim dv As DataView
    Dim dt As DataTable
    '-------------------------------------------------------------------------------------------   
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub
    '处理打印序号
    Private Sub dgvItem_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub

    Private Sub FrmXMCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        dt = db.GetDataTable("select * from 项目表")
        dv = New DataView(dt)
        dgvInfo.DataSource = dv
    End Sub
End Class
