' Loads a whole table into a DataView bound to dgvInfo when the form opens; dgvKH and dgvCP hide
' when they lose focus, and each painted row of dgvInfo goes to dgvNo.
Imports System.Data.SqlClient


Public Class FrmDDFH
    Private cn As DataBase
    Private MvDV, mvKDV, MvCDV As DataView
    Private dt As DataTable
    Private iNum As Integer
    Private mvBH, MvCG, mvCX As String

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub FrmMember11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Binding through a DataView instead of dt lets a RowFilter or Sort on MvDV change what
    ''' dgvInfo shows without another query.
    ''' </summary>
    Private Sub FrmDDFH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cn = New DataBase
        dt = cn.GetDataTable("select * from 发货明细表")
        MvDV = New DataView(dt)
        dgvInfo.DataSource = MvDV
    End Sub

    ''' <summary>
    ''' Hiding on focus loss makes this grid close like a drop-down once the user clicks elsewhere.
    ''' </summary>
    Private Sub dgvKH_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvKH.LostFocus
        dgvKH.Visible = False
    End Sub

    Private Sub dgvCP_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvCP.LostFocus
        dgvCP.Visible = False
    End Sub


    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub
End Class
