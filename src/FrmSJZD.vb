''' <summary>
''' Keeps a list of dictionary categories (ID, 编码, 名称) from 字典类别表 shown in dgvLB through dvMain. New
''' rows exist only in memory until saved. Saving reads each row's RowState and sends inserts or
''' updates through SQLHelper, then reloads the view by calling the Load handler again. Deleting a
''' saved row runs the database delete at once, while an unsaved row is only dropped from the table.
''' </summary>
Public Class FrmSJZD
    '数据连接
    Private db As DataBase
    '主数据表视图与从数据表视图

    Private dvMain As DataView
    Private dvDetail As DataView
    '存储表-临时
    Private dtTemp As DataTable
    Private Sub tsbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Menu and toolbar clicks share these handlers; the called routines get Nothing for sender and
    ''' e, so they must not use them.
    ''' </summary>
    Private Sub tsmSave_lb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmSave_lb.Click, tsbSave.Click
        Call SaveCategory(Nothing, Nothing)
    End Sub

    Private Sub tsmAdd_lb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmAdd_lb.Click, tsbAdd.Click
        Call AddCategory(Nothing, Nothing)
    End Sub

    Private Sub tsmDel_lb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmDel_lb.Click, tsbDel.Click
        Call DeleteCategory(Nothing, Nothing)
    End Sub

    Private Sub dgvTemp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvTemp.Validated
        cboGZB.Visible = False
    End Sub

    ''' <summary>
    ''' Hides cboRYLB once dgvInfo finishes validating, so the combo does not stay shown after focus
    ''' leaves the grid.
    ''' </summary>
    Private Sub dgvInfo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvInfo.Validated
        cboRYLB.Visible = False
    End Sub

    Private Sub FrmSJZD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs again after every save, so the grid gets a fresh view whose rows all start
        ' Unchanged.
        db = New DataBase
        dvMain = db.GetDataView("select ID,编码,名称 from 字典类别表 order by 编码")
        dgvLB.DataSource = dvMain
        dgvLB.Columns("ID").Visible = False
    End Sub

    Private Sub AddCategory(ByVal sender As Object, ByVal e As EventArgs)
        ' The new row starts with null fields; SaveCategory turns null 编码 and 名称 into empty
        ' strings through & "".
        dvMain.Table.Rows.Add(dvMain.Table.NewRow)
        dgvLB.CurrentCell = dgvLB.Rows(dgvLB.Rows.Count - 1).Cells("编码")
        dgvLB.BeginEdit(True)
    End Sub

    Private Sub SaveCategory(ByVal sender As Object, ByVal e As EventArgs)
        ' Both commits are needed so that values still being typed reach the DataRow and set its
        ' RowState before the loop reads it.
        dgvLB.EndEdit()
        dgvLB.BindingContext(dvMain).EndCurrentEdit()
        For Each dr As DataRow In dvMain.Table.Rows
            If dr.RowState = DataRowState.Added Then
                ' The ID is worked out inside the same statement: existing IDs 1 to 5 give 6, and
                ' an empty table gives coalesce(null,0)+1 = 1.
                SQLHelper.ExecuteNonQuery("insert into 字典类别表 (ID,编码,名称) select coalesce(max(ID),0)+1,@bm,@mc from 字典类别表", _
                    New SqlClient.SqlParameter("@bm", dr("编码") & ""), New SqlClient.SqlParameter("@mc", dr("名称") & ""))
            ElseIf dr.RowState = DataRowState.Modified Then
                SQLHelper.ExecuteNonQuery("update 字典类别表 set 编码=@bm,名称=@mc where ID=@id", _
                    New SqlClient.SqlParameter("@bm", dr("编码") & ""), New SqlClient.SqlParameter("@mc", dr("名称") & ""), New SqlClient.SqlParameter("@id", dr("ID")))
            End If
        Next
        ' Reloading resets every row state, so saving twice does not insert the same rows again.
        FrmSJZD_Load(Nothing, Nothing)
        MsgBox("保存成功！", MsgBoxStyle.OkOnly, "系统提示:")
    End Sub

    Private Sub DeleteCategory(ByVal sender As Object, ByVal e As EventArgs)
        If dgvLB.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("确定要删除该类别吗？", MsgBoxStyle.YesNo, "系统提示:") <> MsgBoxResult.Yes Then Exit Sub
        Dim dr As DataRow = CType(dgvLB.CurrentRow.DataBoundItem, DataRowView).Row
        ' An Added row has no database record yet, so only rows that were already saved run the
        ' delete.
        If dr.RowState <> DataRowState.Added Then SQLHelper.ExecuteNonQuery("delete from 字典类别表 where ID=@id", New SqlClient.SqlParameter("@id", dr("ID")))
        dgvLB.EndEdit()
        dvMain.Table.Rows.Remove(dr)
    End Sub
End Class
