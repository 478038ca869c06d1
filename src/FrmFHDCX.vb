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
        ' TODO: gaps/C.md
    End Sub

    Private Sub ReprintBill(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/C.md
    End Sub

    Private Sub dgvInfo_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/C.md
    End Sub

    Private Sub tsmFHSH_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/C.md
    End Sub
End Class
