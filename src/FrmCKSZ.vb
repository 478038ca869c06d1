Public Partial Class FrmCKSZ

    ''' <summary>
    ''' Replaced with a new instance on every reload, since FrmCKSZ_Load runs again after each save.
    ''' </summary>
    Private db As DataBase
    Private dvInfo As System.Data.DataView
    Private dvLB As System.Data.DataView
    Private blnEdit As Boolean
    Private dtInfo As System.Data.DataTable
    Private strSQL As String

    Private Sub FrmCKSZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        ' Rows come back sorted by 编码, so the grid keeps that order after every refresh.
        strSQL = "select * from 仓库表 order by 编码"
        dtInfo = db.GetDataTable(strSQL)
        ' The grid is bound to this view, not to dtInfo directly.
        dvInfo = New DataView(dtInfo)
        dgvInfo.DataSource = dvInfo
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Passes Nothing for sender and e, so tsbEdit_Click must not read either one.
    ''' </summary>
    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        ' Called once for each row the grid draws, with the grid and that row's paint arguments.
        dgvNo(Me.dgvInfo, e)
    End Sub

    ''' <summary>
    ''' Focus given to txtPY is passed straight to btnSave, so the field cannot be typed into.
    ''' </summary>
    Private Sub txtPY_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPY.GotFocus
        Me.btnSave.Focus()
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbEdit.Click
        ' With no current row the edit fields and gbSet.Tag keep their old values.
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        With dgvInfo.CurrentRow
            txtID.Text = .Cells("编码").Value.ToString
            txtName.Text = .Cells("名称").Value.ToString
            txtPY.Text = .Cells("拼音").Value.ToString
            cboLB.Text = .Cells("类别").Value.ToString
            ' gbSet.Tag carries the row's ID to btnSave_Click; until a row is loaded here it is
            ' Nothing, and CStr of Nothing is an empty string, which blocks saving.
            gbSet.Tag = .Cells("ID").Value.ToString
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        If CStr(gbSet.Tag) = "" Then Exit Sub
        ' The update finds its row by the ID held in gbSet.Tag, so 编码 itself can be changed.
        SQLHelper.ExecuteNonQuery("update 仓库表 set 编码=@bm,名称=@mc,拼音=@py,类别=@lb where ID=@id", New SqlClient.SqlParameter("@bm", txtID.Text), _
            New SqlClient.SqlParameter("@mc", txtName.Text), New SqlClient.SqlParameter("@py", txtPY.Text), New SqlClient.SqlParameter("@lb", cboLB.Text), New SqlClient.SqlParameter("@id", gbSet.Tag))
        ' Reloads the whole table so the grid shows the saved values; Load never reads its
        ' arguments, so passing Nothing is harmless.
        FrmCKSZ_Load(Nothing, Nothing)
        MsgBox("保存成功！")
    End Sub
End Class
