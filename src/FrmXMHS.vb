' Binds every row of 项目表 to the grid when the form loads, passes each row's post-paint to dgvNo,
' and closes the form from the quit button.
Partial Public Class FrmXMHS
    Private db As DataBase
    Private DT As DataTable

    Private Sub OnClose(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        ' Runs after each row is drawn, so dgvNo gets the grid and that row's paint arguments.
        dgvNo(Me.dgvInfo, e)
    End Sub

    Private Sub FrmXMHS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        DT = db.GetDataTable("select * from 项目表")
        dgvInfo.DataSource = DT
    End Sub
End Class
