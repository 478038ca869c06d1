''' <summary>
''' When the form opens, every row of 产品原料表, ordered by 产品编码, is bound to dgvInfo through a
''' DataView; dgvCP and dgvYL get no data from this code. Each of the three grids passes its
''' RowPostPaint event to dgvNo with itself as the first argument.
''' </summary>
Public Class FrmCPYL
    Inherits System.Windows.Forms.Form
    Dim MyDB As New DataBase
    Dim MyDV As DataView
    Dim dt As DataTable, dt1 As DataTable, dt2 As DataTable
    Dim bm As String
    Dim dr As DataRow
    Dim strTag As String

    Private Sub dgvCP_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvCP.RowPostPaint
        dgvNo(dgvCP, e)
    End Sub

    Private Sub FrmCPYL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sorting by 产品编码 keeps rows that share a product code next to each other in dgvInfo.
        MyDV = MyDB.GetDataView("select * from 产品原料表 order by 产品编码")
        dgvInfo.DataSource = MyDV
    End Sub

    Private Sub dgvYL_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvYL.RowPostPaint
        dgvNo(dgvYL, e)
    End Sub

    ''' <summary>
    ''' Fires after each row is drawn, so dgvNo gets this grid together with that row's paint
    ''' arguments.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
