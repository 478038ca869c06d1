' Loads every row of 检索冷藏 into the grid when the form opens, newest 进库日期 first, and binds the grid
' through a DataView built over the fetched table.
Public Partial Class FrmCPCX

    Private db As DataBase
    Private dvInfo As System.Data.DataView
    Private dtInfo As System.Data.DataTable
    Private dvPrint As System.Data.DataView
    Private Sub FrmCPCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        dtInfo = db.GetDataTable("select * from 检索冷藏 order by 进库日期 desc")
        ' The grid is bound to this view rather than to dtInfo, so the view can be filtered or
        ' re-sorted without querying again.
        dvInfo = New DataView(dtInfo)
        dgvInfo.DataSource = dvInfo
    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(Me.dgvInfo, e)
    End Sub

End Class
