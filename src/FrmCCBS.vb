Imports System.Data.SqlClient
Partial Public Class FrmCCBS
    Dim db As DataBase
    Dim dv1, dv2 As DataView
    Dim conn As SqlConnection

    Dim dt As DataTable
    Dim str1, str2 As String
    Dim num1 As Integer
    Dim str3 As String
    Dim str4 As String

    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any cell double-click, header cells included, calls ChooseCustomer; the clicked row and
    ''' column are not passed on.
    ''' </summary>
    Private Sub dgvKH_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvKH.CellDoubleClick
        ChooseCustomer(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Double-click only hides this grid; no value is copied into the entry fields here.
    ''' </summary>
    Private Sub dgvYG_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvYG.DoubleClick
        dgvYG.Visible = False
    End Sub

    Private Sub dgvYP_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvYP.DoubleClick
        dgvYP.Visible = False
    End Sub

    Private Sub ChooseCustomer(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/C.md
    End Sub
End Class
