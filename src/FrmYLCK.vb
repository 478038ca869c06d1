' A form that, on loading, reads the rows of 出库表 whose 类型 is '原料' and shows them in the dgvInfo
' grid through a DataView; each painted grid row is then handed to dgvNo.
Imports System.Data.SqlClient
Public Class FrmYLCK

    Private db As DataBase
    Private dataView1 As DataView
    Private dataView2 As DataView
    Private connection As SqlConnection
    Private table As DataTable
    Private text1 As String
    Private text2 As String
    Private text3 As String
    Private text4 As String
    Private number1 As Integer
    Private number2 As Integer
    Private value1 As Double
    Private Sub FrmYLCK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        ' Sorting by 日期 descending in the query puts the newest entries at the top of the grid.
        table = db.GetDataTable("select * from 出库表 where 类型='原料' order by 日期 desc")
        dataView1 = New DataView(table)
        dgvInfo.DataSource = dataView1
    End Sub
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub
End Class
