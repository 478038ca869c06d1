''' <summary>
''' Shows every row of 不合格原因表, ordered by 编码, in dgvInfo through a DataView, and lets one row's 编码,
''' 名称 and 拼音 be edited and written back. Picking a row, by the toolbar edit button or a
''' double-click, copies its fields into the text boxes and its ID into gbInfo.Tag. That Tag is the
''' only state shared by edit and save, so edit must run before save does anything.
''' </summary>
Public Class FrmBHGYY
    Dim mDB As DataBase
    Dim mDV As DataView
    Dim mDT As DataTable
    Dim ADD_EDIT As Boolean
    Dim result As String

    Private Sub FrmBHGYY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mDB = New DataBase
        mDT = mDB.GetDataTable("select * from 不合格原因表 order by 编码")
        mDV = New DataView(mDT)
        dgvInfo.DataSource = mDV
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        btnClose.Click, tsbClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Double-clicking any cell, header cells included, takes the same edit path as the toolbar
    ''' button, with sender and e passed as Nothing.
    ''' </summary>
    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
    dgvInfo.CellDoubleClick
        tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        '添加序号
        Module1.dgvNo(dgvInfo, e)
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbEdit.Click
        ' CurrentRow is Nothing when the grid has no rows, and nothing is copied then.
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        With dgvInfo.CurrentRow
            txtBM.Text = .Cells("编码").Value.ToString
            txtMC.Text = .Cells("名称").Value.ToString
            txtPY.Text = .Cells("拼音").Value.ToString
            ' btnSave_Click reads the row ID from here. It stays set after a save, so a later save
            ' updates the same row again.
            gbInfo.Tag = .Cells("ID").Value.ToString
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' CStr of an unset Tag gives an empty string, so saving before any row is picked does
        ' nothing.
        If CStr(gbInfo.Tag) = "" Then Exit Sub
        SQLHelper.ExecuteNonQuery("update 不合格原因表 set 编码=@bm,名称=@mc,拼音=@py where ID=@id", New SqlClient.SqlParameter("@bm", txtBM.Text), _
            New SqlClient.SqlParameter("@mc", txtMC.Text), New SqlClient.SqlParameter("@py", txtPY.Text), New SqlClient.SqlParameter("@id", gbInfo.Tag))
        ' Rerunning the load builds a new table and DataView, so the grid shows the saved values.
        FrmBHGYY_Load(Nothing, Nothing)
        MsgBox("保存成功！")
    End Sub
End Class
