''' <summary>
''' Lists dispatch bills in dgvInfo, filtered either by a 单号 prefix or by a date range depending on
''' the checked radio button, and shows the chosen bill's detail rows in dgvMX. OpenForm reloads the
''' whole 发货单表 and rebuilds dvDispatch on each call, so filter changes and the refresh after
''' approval all pass through it. Load must create dbo before checking rdbID, because that check
''' raises CheckedChanged and runs OpenForm, which needs dbo. The menu items reuse the double-click,
''' reprint and approve handlers, which all act on the current row's 单号.
''' </summary>
Public Class FrmFHDCX
    '定义数据库操作实例
    Dim dbo As DataBase
    '发货通知单子表 
    Dim dvDispatch As DataView
    '发货单子表(索引号)
    Dim dvDDH As DataView
    '发货通知单
    Dim dtDispatch As DataTable, dtMX As DataTable
    '工作模式字段
    Dim mstrWorkStyle As String

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on uncheck as well as check, so switching options can run OpenForm once
    ''' per button.
    ''' </summary>
    Private Sub rdbID_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbID.CheckedChanged
        OpenForm()
    End Sub

    Private Sub rdbDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbDate.CheckedChanged
        OpenForm()
    End Sub

    '行号
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Module1.dgvNo(dgvInfo, e)
    End Sub
    Private Sub dgvMX_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvMX.RowPostPaint
        Module1.dgvNo(dgvMX, e)
    End Sub
    ''' <summary>
    ''' Passes Nothing for sender and e, so dgvInfo_DoubleClick must not read either argument.
    ''' </summary>
    Private Sub tsmCKMX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCKMX.Click
        dgvInfo_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' ReprintBill gets Nothing for both arguments, so it must not read them.
    ''' </summary>
    Private Sub tsmBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmBD.Click
        ReprintBill(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shares the toolbar handler, which must accept Nothing arguments.
    ''' </summary>
    Private Sub csmFHSH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmFHSH.Click
        tsmFHSH_Click(Nothing, Nothing)
    End Sub

    Private Sub OpenForm()
        ' Reading the table again on each call lets a status set by tsmFHSH_Click appear in the
        ' grid.
        dtDispatch = dbo.GetDataTable("select * from 发货单表 order by 单号")
        dvDispatch = New DataView(dtDispatch)
        If rdbID.Checked Then
            ' Prefix match: the typed text goes through LikeText and then gets a trailing %
            ' wildcard.
            dvDispatch.RowFilter = "单号 like '" & LikeText(txtDDH.Text) & "%'"
        ElseIf rdbDate.Checked Then
            dvDispatch.RowFilter = DayRange("日期", dtpBegin.Value, dtpEnd.Value)
        End If
        ' The date pickers can be used only in date mode.
        GroupBox1.Enabled = rdbDate.Checked
        dgvInfo.DataSource = dvDispatch
    End Sub

    Private Sub ReprintBill(ByVal sender As Object, ByVal e As EventArgs)
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        Dim dh As String = dgvInfo.CurrentRow.Cells("单号").Value & ""
        ' Single quotes in 单号 are doubled so the value stays a literal inside the filter
        ' expression; the header row comes from the last OpenForm load, not from a fresh query.
        Dim view As New DataView(dtDispatch, "单号 = '" & Replace(dh, "'", "''") & "'", "", DataViewRowState.CurrentRows)
        ' The detail rows are fetched fresh with a parameter, so the quoting above is not needed
        ' here.
        OpenPrintView(view, "发货单.rdlc", "PrintView", SQLHelper.ExecuteDataTable("select * from 发货明细表 where 单号=@dh", New SqlClient.SqlParameter("@dh", dh)))
    End Sub

    Private Sub dgvInfo_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles dgvInfo.DoubleClick
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        dtMX = dbo.GetDataTable("select * from 发货明细表")
        dvDDH = New DataView(dtMX)
        ' & "" turns the cell value into a string, and doubling the quotes keeps a 单号 such as A'1
        ' from breaking the filter.
        dvDDH.RowFilter = "单号 = '" & Replace(dgvInfo.CurrentRow.Cells("单号").Value & "", "'", "''") & "'"
        dgvMX.DataSource = dvDDH
    End Sub

    Private Sub tsmFHSH_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmFHSH.Click
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        ' Any answer other than Yes leaves the bill unchanged.
        If MsgBox("您确定要审核所选的发货单吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Text) <> MsgBoxResult.Yes Then Exit Sub
        SQLHelper.ExecuteNonQuery("update 发货单表 set 状态='已审核' where 单号=@dh", New SqlClient.SqlParameter("@dh", dgvInfo.CurrentRow.Cells("单号").Value))
        MsgBox("发货单审核成功！", MsgBoxStyle.Information, Text)
        ' Reloads the list with the current filter so the new 状态 shows.
        OpenForm()
    End Sub

    Private Sub FrmFHDCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbo = New DataBase
        rdbID.Checked = True
    End Sub
End Class
