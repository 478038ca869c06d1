Imports System.Data, System.Data.SqlClient
Public Class FrmCPGX
    Inherits System.Windows.Forms.Form
    Dim G_cn As DataBase
    Dim mGX_dv As DataView  '产品工序dataview
    Dim mGX_dt, mCP_dt, mInfo_cp1_dt As DataTable
    Dim mInfo_cp2_dt, mInfo_cp3_dt As DataTable
    Dim mInfo_gx1_dt, mInfo_gx2_dt As DataTable
    Dim Mstrsumtable As String
    Dim mgx_dr As DataRow

    ''' <summary>
    ''' RowPostPaint fires after each row is drawn, so dgvNo runs again on every repaint of that
    ''' row, such as after scrolling or resizing.
    ''' </summary>
    Private Sub dgvCP_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvCP.RowPostPaint
        Call dgvNo(dgvCP, e)
    End Sub

    Private Sub dgvGX_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvGX.RowPostPaint
        Call dgvNo(dgvGX, e)
    End Sub

    ''' <summary>
    ''' Only closes the form; nothing is saved here.
    ''' </summary>
    Private Sub btnSave_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' CellValueChanged fires for each committed edit and also when code sets a cell, so
    ''' dgvValueChanged runs once per changed cell.
    ''' </summary>
    Private Sub dgvYCL_SX_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvYCL_SX.CellValueChanged
        Call dgvValueChanged(Me.dgvYCL_SX)
    End Sub

    Private Sub dgvBCP_SX_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBCP_SX.CellValueChanged
        Call dgvValueChanged(Me.dgvBCP_SX)
    End Sub

    Private Sub dgvBCP_CC_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBCP_CC.CellValueChanged
        Call dgvValueChanged(Me.dgvBCP_CC)
    End Sub

    Private Sub tsmDel_ycl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDel_ycl.Click
        ' Sender and e are passed as Nothing, so the called handlers must not read either
        ' argument.
        Call btun_del_Click(Nothing, Nothing)
    End Sub

    Private Sub tsmDel_SXBCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDel_SXBCP.Click
        Call btun_del_SXBCP(Nothing, Nothing)
    End Sub

    Private Sub tsmDel_CCBCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDel_CCBCP.Click
        Call btun_del_CCBCP(Nothing, Nothing)
    End Sub

    Private Sub tsmclose_cp_click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call btun_select(Nothing, Nothing)
    End Sub

    Private Sub dgvValueChanged(ByVal dgv As DataGridView)
        ' TODO: gaps/B.md
    End Sub

    Private Sub btun_del_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/B.md
    End Sub

    Private Sub btun_del_SXBCP(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/B.md
    End Sub

    Private Sub btun_del_CCBCP(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/B.md
    End Sub

    Private Sub btun_select(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/B.md
    End Sub
End Class
