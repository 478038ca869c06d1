Imports System.Windows.Forms

Public Class FrmCPMX

    Private db As DataBase

    Private dv As DataView
    Private dv1 As DataView
    Dim dt As DataTable

    Dim sDeptID As String '编号
    Dim sDeptName As String    '职员

    Dim sDateTime As String
    Dim STime As String
    Dim sType As String

    Private SkipEvents As Boolean
    Private Sub FrmCPMX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The DataBase instance is kept in db after loading, so later handlers could reuse it
        ' without reconnecting.
        db = New DataBase
        ' Loads every row of 检索冷藏, newest 进库日期 first, so the grid starts in that order.
        dt = db.GetDataTable("select * from 检索冷藏 order by 进库日期 desc")
        ' The grid is bound to dv rather than dt, so a Sort or RowFilter set on dv changes the
        ' displayed rows without a new query.
        dv = New DataView(dt)
        dgvInfo.DataSource = dv
    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Runs after each row is painted, so whatever dgvNo draws stays on top of that row.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Call dgvNo(Me.dgvInfo, e)
    End Sub

    '隐藏datagrid
    Private Sub Label1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter
        ' Hides dgvCP as soon as the pointer enters Label1.
        dgvCP.Visible = False
    End Sub

End Class
