Option Strict On
Imports Microsoft.Reporting.WinForms
''' <summary>
''' Receipt report form: warehouse box, date range or number filter; controls live in the designer
''' partial.
''' </summary>
Public Class FrmYLRKCX
    Dim DVInfo As DataView
    Dim Db As DataBase
    Dim ComboDT As DataTable
    Dim sqlstr As String
    Private Sub FrmYLRKCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Db = New DataBase
        sqlstr = "select * from 入库表 where 类型='原料' order by 日期 desc"
        DVInfo = Db.GetDataView(sqlstr)
        dgvInfo.DataSource = DVInfo
    End Sub
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub
End Class
