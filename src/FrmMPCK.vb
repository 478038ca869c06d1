' Records blank (毛坯) outbound lines into 出库表. On load, the date is taken from the server and the
' three lookup grids are hidden. Their VisibleChanged handlers keep them hidden. Pressing Add, or
' double-clicking the list, checks product and quantity, inserts one row under the current
' document number, reloads that document's rows into dgvInfo, and clears the inputs for the next
' line.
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
    ''' MdlIni.Startup is called only once however many forms open.
    ''' </summary>
    Shared Sub New()
        MdlIni.Startup()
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
    Private Sub dgvRY_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvRY.VisibleChanged
        ' Any attempt to show the grid is undone at once. Setting False when it is already False
        ' raises no further event, so this does not loop.
        dgvRY.Visible = False
    End Sub

    '产品列表
    Private Sub dgvCP_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCP.VisibleChanged
        dgvCP.Visible = False
    End Sub

    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        ' Reuses the add logic. btnAdd_Click never reads its sender or e, so passing Nothing is
        ' harmless.
        btnAdd_Click(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub

    '工序列表
    Private Sub dgvGX_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvGX.VisibleChanged
        dgvGX.Visible = False
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Val yields 0 for non-numeric text, so "abc" is rejected, while "5x" gives 5 and is
        ' accepted.
        If txtCP.Text = "" Or Val(txtSL.Text) <= 0 Then
            MsgBox("请输入产品和数量！")
            Exit Sub
        End If
        ' The new ID is the table's current maximum ID plus one, computed within this
        ' INSERT…SELECT. On an empty table coalesce turns that into 0+1 = 1.
        SQLHelper.ExecuteNonQuery("insert into 出库表 (ID,类型,单号,日期,订单编号,人员,名称,工序,数量,备注) select coalesce(max(ID),0)+1,'毛坯',@dh,@rq,@dd,@ry,@cp,@gx,@sl,@bz from 出库表", _
            New SqlParameter("@dh", txtDJH.Text), New SqlParameter("@rq", dtpDate.Value.Date), New SqlParameter("@dd", txtDDBH.Text), New SqlParameter("@ry", txtRY.Text), _
            New SqlParameter("@cp", txtCP.Text), New SqlParameter("@gx", txtGX.Text), New SqlParameter("@sl", Val(txtSL.Text)), New SqlParameter("@bz", txtBZ.Text))
        ' Shows every 毛坯 line of this document in ID order, including the row just added.
        dtList2 = SQLHelper.ExecuteDataTable("select * from 出库表 where 类型='毛坯' and 单号=@dh order by ID", New SqlParameter("@dh", txtDJH.Text))
        dgvInfo.DataSource = dtList2
        ' Only product and quantity are cleared, so the document, person, process and order fields
        ' carry over to the next line.
        txtCP.Clear()
        txtSL.Clear()
        txtCP.Focus()
    End Sub
End Class
