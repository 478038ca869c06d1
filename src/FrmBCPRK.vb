Imports System.Data.SqlClient
Imports System.Reflection.Assembly
Imports System.Resources
Imports Microsoft.ReportingServices

''' <summary>
''' Records semi-finished goods received into a chosen warehouse, with item details and quantities.
''' </summary>
Public Class FrmBCPRK

    Dim db As DataBase
    Dim dv1 As DataView
    Dim dv2 As DataView
    Dim dv3 As DataView
    Dim cn As SqlConnection
    Dim dt As DataTable
    Dim str1 As String
    Dim str2 As String
    Dim str3 As String
    Dim str4 As String
    Dim num As Integer

    Private Sub FrmBCPRK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        dt = db.GetDataTable("select * from 入库表 where 类型='半成品' order by 日期 desc")
        dv1 = New DataView(dt)
        dgvInfo.DataSource = dv1
    End Sub

    Private Sub FrmBCPRK_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub dgvA_PostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        ' Always draws on dgvInfo, whichever grid raised the paint event.
        dgvNo(dgvInfo, e)
    End Sub

    Private Sub TextBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dgvRY.Visible = False
    End Sub

End Class
