''' <summary>
''' Loads every row of 出勤明细表 when the form opens, wraps the table in a DataView held in dv, and
''' binds that view to dgvInfo, whose rows are numbered as they paint.
''' </summary>
Public Class FrmGRMX
    '定义数据库操作实例
    Dim dbo As DataBase

    '数据集对象(用于数据查询浏览)
    Dim dv As DataView
    '出勤明细表
    Dim dtMX As DataTable
    '工作模式字段
    Dim mstrWorkStyle As String

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        dgvRY.Visible = False
    End Sub
    '行号
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        ' Runs after each row paints, so the row numbers are drawn again whenever the grid
        ' repaints.
        Module1.dgvNo(dgvInfo, e)
    End Sub

    Private Sub FrmGRMX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbo = New DataBase
        dtMX = dbo.GetDataTable("select * from 出勤明细表")
        ' The grid is bound to this view rather than directly to dtMX.
        dv = New DataView(dtMX)
        dgvInfo.DataSource = dv
    End Sub
End Class
