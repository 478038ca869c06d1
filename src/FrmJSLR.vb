Imports System.Data.SqlClient
''' <summary>
''' dgvInfo is bound to dv, a DataView over DT, so the grid shows the rows and order that dv exposes
''' rather than reading DT directly.
''' </summary>
Public Class FrmJSLR
    Dim DB As DataBase
    Private dv As DataView
    Private DT As DataTable
    Dim sCurMB, sCurLs As String
    Dim dSum As Double

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub dgvRY_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvRY.LostFocus
        ' Hiding dgvRY as soon as it loses focus keeps the grid from staying open over the form
        ' after the user moves to another control.
        dgvRY.Visible = False
    End Sub

    ''' <summary>
    ''' Fires for every visible row on each repaint, so dgvNo runs often.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Call dgvNo(dgvInfo, e)
    End Sub

    Private Sub FrmJSLR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DB = New DataBase
        ' Every row and column of 计时工资表 is read once, when the form opens.
        DT = DB.GetDataTable("select * from 计时工资表")
        dv = New DataView(DT)
        dgvInfo.DataSource = dv
    End Sub
End Class
