' Shows every row of tb_DDMX in a grid, loaded once through a new DataBase object when the form
' opens, and passes each row's post-paint to dgvNo. The dgvKH and dgvCP grids hide themselves
' whenever they lose focus.
Imports System.Data.SqlClient

Partial Public Class FrmXSDD
    Private db As DataBase
    Private DV1 As DataView '货物资料
    Private DV2 As DataView '客户资料
    Private DT As DataTable '变更记录
    Private nRow As Integer '货物资料表的某行
    Private strBM As String '暂存部门编号
    Private strBH As String '暂存单据编号

    Private Sub FrmXSDD_Closed(ByVal sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub FrmXSDD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        ' The query has no filter, so the grid shows all rows at once, with the DataTable kept in
        ' DT.
        DT = db.GetDataTable("select * from tb_DDMX")
        dgvInfo.DataSource = DT
    End Sub

    Private Sub dgvKH_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvKH.Leave
        Me.dgvKH.Visible = False
    End Sub

    Private Sub dgvCP_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCP.Leave
        Me.dgvCP.Visible = False
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(Me.dgvInfo, e)
    End Sub
End Class
