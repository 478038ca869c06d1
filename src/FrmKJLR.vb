Imports System.Data.SqlClient
''' <summary>
''' dgvInfo shows 检索冷藏 through dv. The pop-up grid dgvCP and the combo box cboRY_C are hidden
''' whenever dgvCP loses focus or scrolls, so neither is left floating out of place.
''' </summary>
Public Class FrmKJLR
    Dim DB As DataBase
    Dim dv, dvCP As DataView
    Dim DT As DataTable
    Dim DR As DataRow
    Private mrcDJNO, mrcDJ, mrcLB, mrcTime, mrcBM, mrcCP, mrcSL, mrcUSER As String

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub dgvCP_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvCP.LostFocus
        ' Closing the pop-up grid on focus loss means a click anywhere else dismisses it without
        ' extra handling.
        dgvCP.Visible = False
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Call dgvNo(dgvInfo, e)
    End Sub

    ''' <summary>
    ''' Scrolling dgvCP does not move cboRY_C, so it is hidden instead.
    ''' </summary>
    Private Sub dgvCP_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCP.Scroll
        cboRY_C.Visible = False
    End Sub

    ''' <summary>
    ''' Same hiding as dgvCP_Scroll, and it has no Handles clause.
    ''' </summary>
    Private Sub dgvCP_HorizontalScroll(ByVal sender As Object, ByVal e As System.EventArgs)
        cboRY_C.Visible = False
    End Sub

    Private Sub FrmKJLR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DB = New DataBase
        ' The whole of 检索冷藏 is read once, at load.
        DT = DB.GetDataTable("select * from 检索冷藏")
        dv = New DataView(DT)
        ' Binding through dv rather than DT lets the grid follow dv's row filter and sort.
        dgvInfo.DataSource = dv
    End Sub
End Class
