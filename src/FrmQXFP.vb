Imports System.Data.SqlClient
Public Class FrmQXFP
    Private db As DataBase
    Private dv As DataView
    Private dvList As DataView

    ''' <summary>
    ''' Has no Handles clause, so it runs only when attached with AddHandler.
    ''' </summary>
    Private Sub OnReload(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call LoadList()
    End Sub

    ''' <summary>
    ''' Runs after the row's default painting.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Call dgvNo(dgvInfo, e)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub LoadList()
        ' TODO: gaps/A.md
    End Sub
End Class
