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

    Private Sub dgvTemp_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
        cboGZB.Visible = False
    End Sub

    ''' <summary>
    ''' Hides cboRYLB once dgvInfo finishes validating, so the combo does not stay shown after focus
    ''' leaves the grid.
    ''' </summary>
    Private Sub dgvInfo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvInfo.Validated
        cboRYLB.Visible = False
    End Sub

    Private Sub AddCategory(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/A.md
    End Sub

    Private Sub SaveCategory(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/A.md
    End Sub

    Private Sub DeleteCategory(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/A.md
    End Sub
End Class
