''' <summary>
''' Form that, on load, reads every row of 检索冷藏 through DataBase into a DataView bound to dgvInfo,
''' numbers grid rows as they paint, and hides dgvCP when it loses focus.
''' </summary>
Public Class FrmBHGCX
    Dim db As DataBase
    Dim dv As DataView
    Dim dt As DataTable

    Dim CP As String
    Dim LB As String

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        '添加序号
        Module1.dgvNo(dgvInfo, e)
    End Sub

    Private Sub dgvCP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCP.LostFocus
        dgvCP.Visible = False
    End Sub

    Private Sub FrmBHGCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        dt = db.GetDataTable("select * from 检索冷藏")
        ' The grid binds to the view rather than the table, so any RowFilter or Sort set on dv
        ' changes the rows shown.
        dv = New DataView(dt)
        dgvInfo.DataSource = dv
    End Sub
End Class
