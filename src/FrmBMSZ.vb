''' <summary>
''' Lists every row of the table named in TABLE, ordered by 编码, in dgvInfo, and lets one row's 编码,
''' 名称 and 拼音 be edited. The edit handler, also reached by double-click, copies the current row into
''' the text boxes and its ID into gbInfo.Tag. btnSave_Click updates the row with that ID using
''' parameters, then reloads the grid. Load must run first, since it sets TABLE for both queries.
''' </summary>
Public Class FrmBMSZ
    Dim db As DataBase
    Dim dv As DataView
    Dim ADD_EDIT As Boolean
    Dim dt As DataTable
    Dim TABLE As String

    Private Sub FrmBMSZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' TABLE is joined into the SQL text of both the select and the update, while the edited
        ' values go in as parameters.
        TABLE = "部门表"
        db = New DataBase
        dt = db.GetDataTable("select * from " & TABLE & " order by 编码")
        dv = New DataView(dt)
        dgvInfo.DataSource = dv
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        btnClose.Click, tsbClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Double-clicking any cell, header cells included, runs the toolbar's edit handler, passing
    ''' Nothing for both sender and e.
    ''' </summary>
    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
        dgvInfo.CellDoubleClick
        tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        '添加序号
        Module1.dgvNo(dgvInfo, e)
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbEdit.Click
        ' With no current row, as in an empty grid, the text boxes and Tag keep their earlier
        ' values.
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        With dgvInfo.CurrentRow
            tbID.Text = .Cells("编码").Value.ToString
            tbName.Text = .Cells("名称").Value.ToString
            tbPY.Text = .Cells("拼音").Value.ToString
            ' Tag keeps this ID after saving, so repeated saves without a new pick update the same
            ' row.
            gbInfo.Tag = .Cells("ID").Value.ToString
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' An empty Tag, as before any row is picked, skips the update.
        If CStr(gbInfo.Tag) = "" Then Exit Sub
        SQLHelper.ExecuteNonQuery("update " & TABLE & " set 编码=@bm,名称=@mc,拼音=@py where ID=@id", New SqlClient.SqlParameter("@bm", tbID.Text), _
            New SqlClient.SqlParameter("@mc", tbName.Text), New SqlClient.SqlParameter("@py", tbPY.Text), New SqlClient.SqlParameter("@id", gbInfo.Tag))
        ' Reloading rebinds the grid to a fresh table so the edited values appear.
        FrmBMSZ_Load(Nothing, Nothing)
        MsgBox("保存成功！")
    End Sub
End Class
