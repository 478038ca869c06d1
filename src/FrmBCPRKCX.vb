Imports System.Data.SqlClient
Imports Microsoft.ReportingServices


''' <summary>
''' Looks up semi-finished goods receipts by number or date, for printing or export.
''' </summary>
Public Class FrmBCPRKCX

    Dim dv As DataView
    Dim db As DataBase
    Dim dt As DataTable

    ''' <summary>
    ''' The receipts are read once here, and every search only filters this in-memory view. Receipts
    ''' saved after the form opens therefore appear only when it is reopened.
    ''' </summary>
    Private Sub FrmBCPRKCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        dt = db.GetDataTable("select * from 入库表 where 类型='半成品' order by 日期 desc")
        dv = New DataView(dt)
        dgvInfo.DataSource = dv
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Close()
    End Sub

    Private Sub rdbDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDate.CheckedChanged
        ' The date pickers can be used only while searching by date.
        GroupBox1.Enabled = rdbDate.Checked
    End Sub

    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        If rdbID.Checked Then
            ' Searching by number matches from the start of 单号, so "RK01" also finds "RK0105". The
            ' typed text goes through LikeText before it is put into the pattern.
            dv.RowFilter = "单号 like '" & LikeText(tbBegin.Text) & "%'"
        Else
            ' In date mode, DayRange builds the filter on 日期 from the begin and end pickers.
            dv.RowFilter = DayRange("日期", dtpBegin.Value, dtpEnd.Value)
        End If
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub

End Class
