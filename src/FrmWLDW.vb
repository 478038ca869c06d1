Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Keeps trading-partner records. Double-clicking a grid cell and the edit button both lead into
''' the same edit path.
''' </summary>
Public Class FrmWLDW
    Dim db As DataBase
    Dim dv As DataView '数据视图
    Dim dvFind As DataView '数据视图
    Dim isNew As Boolean '用于判断新增还是编辑
    Dim dtRefresh As DataTable '用于刷洗
    Dim str1, str2, str3 As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click, tsbClose.Click
        Me.Close()
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        ' The edit handler is reused with Nothing for sender and e, so tsbEdit_Click must not read
        ' either argument.
        Call tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub

    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        Call LoadData("")
    End Sub

    Private Sub tstPY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tstPY.Focus()
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/B.md
    End Sub

    Private Sub LoadData(ByVal strFilter As String)
        ' TODO: gaps/B.md
    End Sub
End Class
