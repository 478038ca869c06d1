Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Public Class FrmMPCK
    Dim db As New DataBase '数据连接对象
    Private dvGX As DataView '工序视图
    Private dvRY As DataView '人员视图
    Private dvCP As DataView    '产品视图
    Private dvGYLX As DataView    '工艺路线视图
    Private dvList5 As DataView
    Private dvList6 As DataView
    Dim dtYG As DataTable '员工视图
    Private dtList2 As DataTable
    Dim dtList3 As DataTable
    Dim strRWDH As String '用于接收生产任务单号
    Dim strWLMC As String '用于接收物料产品名称
    Dim strWLID As String '用于接收物料产品ID
    Dim strWLYS As String '用于接收物料颜色
    Dim strRWBH As String '用于接收生产任务单编号
    Dim strRWMXID As String '用于接收生产任务单明细ID

    ''' <summary>
    ''' Shared constructor: runs once per class, before the first form instance is created, so
    ''' ZalbeRa.Startup is called only once however many forms open.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub FrmMPCK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '---获取服务器时间
        Me.dtpDate.Value = db.ServerTime
        dgvRY.Visible = False
        dgvCP.Visible = False
        dgvGX.Visible = False
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    '员工列表
    Private Sub dgvRY_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        dgvRY.Visible = False
    End Sub

    '产品列表
    Private Sub dgvCP_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        dgvCP.Visible = False
    End Sub

    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        ' Double-clicking a row does the same as the add button. btnAdd_Click gets Nothing for
        ' both arguments, so it must not read sender or e.
        btnAdd_Click(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub

    '工序列表
    Private Sub dgvGX_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        dgvGX.Visible = False
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' TODO: gaps/D.md
    End Sub
End Class
