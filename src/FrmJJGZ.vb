''' <summary>
''' Queries all rows of 检索冷藏 once when the form loads and binds them to the grid through a DataView.
''' </summary>
Public Class FrmJJGZ
    Dim Connection As DataBase
    Dim dv As DataView
    Dim dt As DataTable
    Dim DvData As DataView

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(Me.dgvInfo, e)
    End Sub

    Private Sub FrmJJGZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Connection = New DataBase
        ' No ORDER BY is given, so rows appear in whatever order the database returns them.
        dt = Connection.GetDataTable("select * from 检索冷藏")
        dv = New DataView(dt)
        dgvInfo.DataSource = dv
    End Sub
End Class
