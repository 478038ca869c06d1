''' <summary>
''' Shows acceptance-receipt headers in dgvLB and their detail lines in dgvMX, both narrowed by one
''' shared RowFilter built from the order-number box, the date pickers and the status combo. Every
''' filter change, audit, save and delete ends in RefreshQuery, which reloads both tables and binds
''' new DataViews. Selecting a detail row copies its quantity, price and note into text boxes, and
''' SaveItem writes those boxes back by the row's ID. db must exist before the first refresh, so
''' Load creates it before checking rdbID.
''' </summary>
Public Class FrmCGYSD
    ''' <summary>
    ''' Created only in FrmCGYSD_Load, and RefreshQuery reads it on every call.
    ''' </summary>
    Dim db As DataBase
    Dim dvList As DataView
    Dim dvDetail As DataView
    Dim dtList, dtDetail As DataTable
    Dim queryDate As String             '查询时间
    Dim querySupplier As String         '查询供应商
    Dim categoryId As String            '商品类别编号

    ''' <summary>
    ''' This button and tsmBD both call AuditReceipt, so both behave alike.
    ''' </summary>
    Private Sub tsmYSSH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmYSSH.Click
        AuditReceipt()
    End Sub
    Private Sub rdb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbID.CheckedChanged, rdbDate.CheckedChanged
        RefreshQuery()
    End Sub

    Private Sub Query_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDDH.TextChanged, dtpBegin.ValueChanged, dtpEnd.ValueChanged, cboStatus.SelectedIndexChanged
        RefreshQuery()
    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click, tsmClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' RowPostPaint fires for each row on every repaint, scrolling included, so dgvNo runs that
    ''' often.
    ''' </summary>
    Private Sub dgvMX_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvMX.RowPostPaint
        Module1.dgvNo(Me.dgvMX, e)
    End Sub

    Private Sub tsmBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmBD.Click
        AuditReceipt()
    End Sub

    Private Sub dgvLB_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvLB.RowPostPaint
        Module1.dgvNo(Me.dgvLB, e)
    End Sub

    ''' <summary>
    ''' SaveItem receives Nothing for sender and e, so it must not read either argument.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveItem(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' DeleteItem is also called with Nothing for both arguments.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteItem(Nothing, Nothing)
    End Sub

    Private Sub FrmCGYSD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must come before the next line, because checking rdbID can raise CheckedChanged and so
        ' run RefreshQuery.
        db = New DataBase
        rdbID.Checked = True
    End Sub

    Private Sub AuditReceipt()
        ' With no header row selected, nothing is audited and no prompt appears.
        If dgvLB.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("您确定要审核所选的验收单吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Text) <> MsgBoxResult.Yes Then Exit Sub
        ' The status is set to '已审核' whatever it was before, keyed on the selected header's 单号.
        SQLHelper.ExecuteNonQuery("update 验收单表 set 状态='已审核' where 单号=@dh", New SqlClient.SqlParameter("@dh", dgvLB.CurrentRow.Cells("单号").Value))
        MsgBox("验收单审核成功！", MsgBoxStyle.Information, Text)
        RefreshQuery()
    End Sub

    Private Sub RefreshQuery()
        Dim filter As String = ""
        ' Prefix match: typing YS01 keeps every 单号 that starts with the LikeText result of YS01.
        If rdbID.Checked Then filter = "单号 like '" & LikeText(txtDDH.Text) & "%'"
        ' This assignment comes second, so the date range replaces the number filter if both
        ' buttons were checked.
        If rdbDate.Checked Then filter = DayRange("日期", dtpBegin.Value, dtpEnd.Value)
        ' SelectedIndex -1 means no status is chosen, and the status clause is left off.
        If cboStatus.SelectedIndex >= 0 Then
            If filter <> "" Then filter = filter & " and "
            filter = filter & "状态='" & cboStatus.Text & "'"
        End If
        ' The date pickers can be edited only in date mode.
        GroupBox1.Enabled = rdbDate.Checked
        dtList = db.GetDataTable("select * from 验收单表 order by 单号")
        dvList = New DataView(dtList)
        dvList.RowFilter = filter
        dgvLB.DataSource = dvList
        ' 日期 and 状态 are pulled from the header table so the same filter text, which names 单号, 日期
        ' and 状态, also works on the detail view.
        dtDetail = db.GetDataTable("select m.*, h.日期, h.状态 from 验收明细表 as m, 验收单表 as h where m.单号=h.单号")
        dvDetail = New DataView(dtDetail)
        dvDetail.RowFilter = filter
        dgvMX.DataSource = dvDetail
    End Sub

    Private Sub dgvMX_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgvMX.SelectionChanged
        If dgvMX.CurrentRow Is Nothing Then Exit Sub
        ' Concatenating with "" turns a DBNull cell into an empty string instead of throwing.
        txtYSSL.Text = dgvMX.CurrentRow.Cells("验收数量").Value & ""
        txtYSDJ.Text = dgvMX.CurrentRow.Cells("验收单价").Value & ""
        txtBZ.Text = dgvMX.CurrentRow.Cells("备注").Value & ""
    End Sub

    Private Sub SaveItem(ByVal sender As Object, ByVal e As EventArgs)
        If dgvMX.CurrentRow Is Nothing Then Exit Sub
        ' Val reads the leading number, so "12abc" saves 12 and text with no leading number saves
        ' 0.
        SQLHelper.ExecuteNonQuery("update 验收明细表 set 验收数量=@sl,验收单价=@dj,备注=@bz where ID=@id", New SqlClient.SqlParameter("@sl", Val(txtYSSL.Text)), _
            New SqlClient.SqlParameter("@dj", Val(txtYSDJ.Text)), New SqlClient.SqlParameter("@bz", txtBZ.Text), New SqlClient.SqlParameter("@id", dgvMX.CurrentRow.Cells("ID").Value))
        ' Rebinding replaces the grid's rows, so the selection may move after saving.
        RefreshQuery()
    End Sub

    Private Sub DeleteItem(ByVal sender As Object, ByVal e As EventArgs)
        If dgvMX.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("您确定要删除所选的验收明细吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Text) <> MsgBoxResult.Yes Then Exit Sub
        ' Runs only after the user answers Yes, and deletes the single detail row with the
        ' selected ID.
        SQLHelper.ExecuteNonQuery("delete from 验收明细表 where ID=@id", New SqlClient.SqlParameter("@id", dgvMX.CurrentRow.Cells("ID").Value))
        RefreshQuery()
    End Sub
End Class
