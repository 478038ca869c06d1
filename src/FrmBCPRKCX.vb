Imports System.Data.SqlClient
Imports Microsoft.ReportingServices


''' <summary>
''' Looks up semi-finished goods receipts by number or date, for printing or export.
''' </summary>
Public Class FrmBCPRKCX

    Dim dv As DataView
    Dim db As DataBase
    Dim dt As DataTable

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs)
        dgvNo(dgvInfo, e)
    End Sub

End Class
