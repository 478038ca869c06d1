' Loads every row of the table 验收明细表 through DataBase.GetDataView and binds the result to the main
' grid when the form loads. The dgvInfo and dgvYSD grids hand their row post-paint events to
' Module1.dgvNo. The supplier and product grids hide when focus leaves them, and the order-number
' box takes focus once the form is shown.
Imports System
Imports System.Data
Imports System.Data.SqlClient

Public Class FrmCGKD
    '商品基础数据库
    Private dbGoods As DataBase
    '采购单收货资料数据库
    Private dvReceipt, dvReceiptList As DataView
    '商品库存表
    Private dtStock As DataTable
    '采购单收货资料表
    Private dtReceipt As DataTable
    '未被选条目
    Private drUnselected As DataRow
    '选择的客户行号
    Private selectedCustomerRow As Integer
    Private strValue1 As String
    Private strValue2 As String
    Private strValue3 As String

    Private Sub FrmCGKD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' dbGoods must be created before GetDataView is called on it.
        dbGoods = New DataBase
        ' The query has no WHERE clause, so the view holds the whole table.
        dvReceipt = dbGoods.GetDataView("select * from 验收明细表")
        dgvInfo.DataSource = dvReceipt
    End Sub

    Private Sub CloseForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub HideSupplierGrid(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvGYS.Leave
        Me.dgvGYS.Visible = False
    End Sub

    Private Sub HideProductGrid(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCP.Leave
        Me.dgvCP.Visible = False
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Module1.dgvNo(Me.dgvInfo, e)

    End Sub

    ''' <summary>
    ''' Focus is set on Shown rather than Load because a control can take focus only once the form
    ''' is visible.
    ''' </summary>
    Private Sub FocusOrderNumber(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.txtDDBH.Focus()
    End Sub

    Private Sub dgvYSD_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvYSD.RowPostPaint
        Module1.dgvNo(Me.dgvYSD, e)
    End Sub
End Class
