''' <summary>
''' Loads the whole 员工考勤汇总表 once when the form opens and binds it to dgvInfo through the DataView
''' dv. Nothing here writes back to the database, and the quit button just closes the form.
''' </summary>
Public Class FrmGRHZ
    '定义数据库操作实例
    Dim dbo As DataBase

    '数据集对象(用于数据查询浏览)
    Dim dv As DataView
    '员工考勤汇总表
    Dim dtHZ As DataTable
    '工作模式字段
    Dim mstrWorkStyle As String

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub
    '行号
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        ' Runs on every row repaint, so dgvNo must stay cheap.
        Module1.dgvNo(dgvInfo, e)
    End Sub

    Private Sub FrmGRHZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbo = New DataBase
        dtHZ = dbo.GetDataTable("select * from 员工考勤汇总表")
        dv = New DataView(dtHZ)
        dgvInfo.DataSource = dv
    End Sub
End Class
