Imports System.Data.SqlClient
Public Class FrmYLCKCX
    Private dataView As DataView
    Private bc As DataBase
    Private table As DataTable
    Private Sub FrmYLCKCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bc = New DataBase
        ' Runs once when the form loads, keeping only rows whose 类型 is '原料', newest 日期 first;
        ' nothing here reloads them.
        table = bc.GetDataTable("select * from 出库表 where 类型='原料' order by 日期 desc")
        ' The grid binds to a view over the table, so sorting or filtering it leaves the table's
        ' rows unchanged.
        dataView = New DataView(table)
        dgvInfo.DataSource = dataView
    End Sub
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        ' Close raises FormClosing first, so a handler there can still cancel it.
        Me.Close()
    End Sub
End Class
