''' <summary>
''' Lists the 检索冷藏 table in dgvInfo: on load it queries the whole table once, binds a view over it
''' to the grid, and numbers each row as it paints.
''' </summary>
Public Class FrmRBB
    Private DB As DataBase
    Private DV As DataView
    Private DT As DataTable
    Private DV1 As DataView
    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Draws each row's number after the row paints, as on the employee grid.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub

    Private Sub FrmRBB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DB = New DataBase
        ' Every column is selected, so the grid's columns follow the table's schema as returned.
        DT = DB.GetDataTable("select * from 检索冷藏")
        DV = New DataView(DT)
        dgvInfo.DataSource = DV
    End Sub
End Class
