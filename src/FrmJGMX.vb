''' <summary>
''' Lists every row of 价格明细表 by 编码 and lets the user copy the current row's 编码, 名称, 拼音, 价格 and 类别
''' into the edit controls, either from the toolbar or by double-click. Save writes them back to the
''' row whose ID was copied. Key carries that ID from the edit handler to the save handler, and an
''' empty Key blocks the save. Each save reloads the grid.
''' </summary>
Public Class FrmJGMX
    Dim Connection As DataBase
    Dim dv As DataView
    Dim IsAdd As Boolean
    ''' <summary>
    ''' ID of the row being edited. It stays Nothing, which VB compares equal to "", until a row is
    ''' copied.
    ''' </summary>
    Dim Key As String
    Dim dt As DataTable

    Private Sub FrmJGMX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Connection = New DataBase
        dt = Connection.GetDataTable("select * from 价格明细表 order by 编码")
        dv = New DataView(dt)
        dgvInfo.DataSource = dv
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub dgvInfo_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellContentDoubleClick
        ' Calls the edit handler with Nothing for sender and e, so it must not depend on them.
        tsbEdit_Click(Nothing, Nothing)
    End Sub
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(Me.dgvInfo, e)
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbEdit.Click
        ' With no current row nothing is copied and Key keeps its previous ID.
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        With dgvInfo.CurrentRow
            txtBM.Text = .Cells("编码").Value.ToString
            txtMC.Text = .Cells("名称").Value.ToString
            txtPY.Text = .Cells("拼音").Value.ToString
            txtJG.Text = .Cells("价格").Value.ToString
            cboLB.Text = .Cells("类别").Value.ToString
            Key = .Cells("ID").Value.ToString
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        If Key = "" Then Exit Sub
        ' Val reads only the leading number from the text, so "12.5元" is sent as 12.5 and "abc" as
        ' 0, rather than raising an error.
        SQLHelper.ExecuteNonQuery("update 价格明细表 set 编码=@bm,名称=@mc,拼音=@py,价格=@jg,类别=@lb where ID=@id", New SqlClient.SqlParameter("@bm", txtBM.Text), _
            New SqlClient.SqlParameter("@mc", txtMC.Text), New SqlClient.SqlParameter("@py", txtPY.Text), New SqlClient.SqlParameter("@jg", Val(txtJG.Text)), _
            New SqlClient.SqlParameter("@lb", cboLB.Text), New SqlClient.SqlParameter("@id", Key))
        ' Reloads the grid from the database to show the update. Key remains set, so editing the
        ' boxes and saving again overwrites the same row.
        FrmJGMX_Load(Nothing, Nothing)
        MsgBox("保存成功！")
    End Sub
End Class
