' Loads the product-type rows of the inbound table, newest date first, into a DataView bound to
' the grid. Losing focus on the name or code text box hides its pop-up grid.
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.Math


Partial Public Class FrmCPRK
    Private dbHelper As DataBase
    Private dvData1 As DataView
    Private dvData2 As DataView
    Private sqlConn As SqlClient.SqlConnection
    Private dtData As DataTable
    Private dvData3 As DataView
    Private dvData4 As DataView
    Private printCount As Integer     '印刷的次数
    ''' <summary>
    ''' Shared, so every instance of this form sees the same table.
    ''' </summary>
    Public Shared dtPrint As New DataTable
    Private printWorkNo As String     '打印时所用的工号
    Private printBillNo As String    '打印用的单号
    '----------- 实际库存数量 ------------
    Private actualStock As Double
    '----------- 安全库存数量 ------------
    Private safetyStock As Double
    Private Sub FrmCPRK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbHelper = New DataBase
        ' The filter keeps only rows whose type is product, and the descending date order puts the
        ' newest entry first.
        dtData = dbHelper.GetDataTable("select * from 入库表 where 类型='产品' order by 日期 desc")
        ' The grid is bound to this view rather than to dtData, so a filter or sort set on the
        ' view changes the displayed rows without another query.
        dvData1 = New DataView(dtData)
        dgvInfo.DataSource = dvData1
    End Sub
    Private Sub tsbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub txtYG_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.LostFocus
        ' Hides the selection grid whenever focus leaves the text box.
        dgvName.Visible = False
    End Sub
    Private Sub txtBM_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBM.LostFocus
        dgvCP.Visible = False
    End Sub
End Class
