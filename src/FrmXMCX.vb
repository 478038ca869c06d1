Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Queries records between the dtpBegin and dtpEnd dates, with print, copy and delete.
''' </summary>
Public Class FrmXMCX
    ''' <summary>
    ''' Loads all of 项目表 once into a DataTable shown through a DataView, then narrows it by date in
    ''' memory. Print uses that same view, so it prints only the rows the current filter shows.
    ''' Deleting removes the row in the database, reads the table again and carries the old filter
    ''' into the new view.
    ''' </summary>
    Dim db As DataBase
    Dim dv As DataView
    Dim dt As DataTable
    '-------------------------------------------------------------------------------------------   
    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub
    '处理打印序号
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub

    Private Sub FrmXMCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        dt = db.GetDataTable("select * from 项目表")
        dv = New DataView(dt)
        dgvInfo.DataSource = dv
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' Filters without querying again, so rows added elsewhere since Load do not appear.
        dv.RowFilter = DayRange("日期", dtpBegin.Value, dtpEnd.Value)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        OpenPrintView(dv, "项目.rdlc", "PrintView", Nothing)
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        ' Copies the grid's selected cells, which may be more or less than the current row.
        Clipboard.SetDataObject(dgvInfo.GetClipboardContent())
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("确定要删除该项目吗？", MsgBoxStyle.YesNo, "系统提示:") <> MsgBoxResult.Yes Then Exit Sub
        SQLHelper.ExecuteNonQuery("delete from 项目表 where ID=@id", New SqlParameter("@id", dgvInfo.CurrentRow.Cells("ID").Value))
        dt = db.GetDataTable("select * from 项目表")
        ' dv.RowFilter is read from the old view before dv is replaced, which is how the date
        ' filter survives the reload.
        dv = New DataView(dt, dv.RowFilter, "", DataViewRowState.CurrentRows)
        dgvInfo.DataSource = dv
    End Sub
End Class
