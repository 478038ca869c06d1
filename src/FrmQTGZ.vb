Imports System.Data.SqlClient
''' <summary>
''' Shows every row of the 其他工资表 table in the dgvInfo grid, read into a DataTable when the form
''' loads and bound through a DataView over it. Each painted row of dgvInfo is passed to dgvNo after
''' default painting, the dgvRY grid hides itself as soon as it loses focus, and the toolbar close
''' button closes the form.
''' </summary>
Public Class FrmQTGZ
    Private db As DataBase
    Private dv As DataView
    Private dt As DataTable

    Private strValue1 As String
    Private strValue2 As String
    Private strValue3 As String

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub HideRY(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvRY.Leave
        Me.dgvRY.Visible = False
    End Sub

    ''' <summary>
    ''' Runs after the row's default painting.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Call dgvNo(dgvInfo, e)
    End Sub

    Private Sub FrmQTGZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        dt = db.GetDataTable("select * from 其他工资表")
        dv = New DataView(dt)
        dgvInfo.DataSource = dv
    End Sub
End Class
