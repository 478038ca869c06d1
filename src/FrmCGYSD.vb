Public Class FrmCGYSD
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

    Private Sub Query_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefreshQuery()
    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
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

    Private Sub AuditReceipt()
        ' TODO: gaps/C.md
    End Sub

    Private Sub RefreshQuery()
        ' TODO: gaps/C.md
    End Sub

    Private Sub SaveItem(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/C.md
    End Sub

    Private Sub DeleteItem(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/C.md
    End Sub
End Class
