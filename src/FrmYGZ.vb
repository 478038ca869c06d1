Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

Public Class FrmYGZ
    Private DB As DataBase
    Private dv As DataView
    '用来保存表数据（a该年表、n下一年度表、old原始库）
    Private ds As DataTable
    Private dv2 As DataView

    ''' <summary>
    ''' Creates the DataBase, loads every row of 检索冷藏 into ds and binds the grid to a view over ds,
    ''' so the grid never holds the table directly.
    ''' </summary>
    Private Sub FrmYGZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DB = New DataBase
        ds = DB.GetDataTable("select * from 检索冷藏")
        ' Because the grid is bound through this DataView, setting a filter or sort on dv changes
        ' the displayed rows without querying the database again.
        dv = New DataView(ds)
        dgvInfo.DataSource = dv
    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Row numbers are drawn by Module1.dgvNo after each row is painted.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Module1.dgvNo(dgvInfo, e)
    End Sub
End Class
