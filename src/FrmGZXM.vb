Imports System.Data.SqlClient

Public Class FrmGZXM
    Dim db As DataBase

    Dim dvInfo As DataView
    Dim m_bIsClick As Boolean '判断单元格是否为单击
    Dim m_strID As String
    Dim dtInfo As DataTable
    Private Sub FrmGZXM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        ' Rows come from 工资项目表 sorted by 编码, and each call builds a new DataBase, table and view
        ' and rebinds the grid, so btnSave_Click can call this handler again to show the saved
        ' values.
        dtInfo = db.GetDataTable("select * from 工资项目表 order by 编码")
        dvInfo = New DataView(dtInfo)
        dgvInfo.DataSource = dvInfo
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Double-click reuses the toolbar edit path. Sender and e are passed as Nothing, so
    ''' tsbEdit_Click must not read either.
    ''' </summary>
    Private Sub dgvInfo_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbEdit.Click
        ' If the grid has no current row, for example because it is empty, the text boxes and
        ' m_strID keep their previous values.
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        With dgvInfo.CurrentRow
            ' Cell values are converted with ToString, so a DBNull from the table shows as an
            ' empty string.
            txtBM.Text = .Cells("编码").Value.ToString
            txtMC.Text = .Cells("名称").Value.ToString
            txtPY.Text = .Cells("拼音").Value.ToString
            ' The ID is kept separately so that the save targets the loaded row even if the grid
            ' selection moves before saving.
            m_strID = .Cells("ID").Value.ToString
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' m_strID is Nothing until an edit loads a row, and VB string equality treats Nothing as
        ' "", so saving before any edit does nothing.
        If m_strID = "" Then Exit Sub
        ' The ID is never cleared after saving, so repeated saves keep updating the same row with
        ' whatever the text boxes hold.
        SQLHelper.ExecuteNonQuery("update 工资项目表 set 编码=@bm,名称=@mc,拼音=@py where ID=@id", New SqlParameter("@bm", txtBM.Text), _
            New SqlParameter("@mc", txtMC.Text), New SqlParameter("@py", txtPY.Text), New SqlParameter("@id", m_strID))
        FrmGZXM_Load(Nothing, Nothing)
        MsgBox("保存成功！")
    End Sub
End Class
