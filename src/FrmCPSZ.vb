Imports System.Data
Imports System.Data.OleDb
Public Class FrmCPSZ

    Dim db As DataBase
    Dim dvInfo As DataView
    Dim dtInfo As DataTable

    Dim blnFlag As Boolean
    Dim strFlag As String

    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both arguments are Nothing, so the called routine must not rely on sender or e.
    ''' </summary>
    Private Sub dgvInfo_CellEvent(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Call Ol0l1l1O00l1O(Nothing, Nothing)

    End Sub


    ''' <summary>
    ''' Runs after every row repaint, including scrolling, so keep this call cheap.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs)
        Call dgvNo(dgvInfo, e)
    End Sub

    Private Sub LoadAll_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call O0O10l("")

    End Sub

    Private Sub Ol0l1l1O00l1O(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/B.md
    End Sub

    Private Sub O0O10l(ByVal strFilter As String)
        ' TODO: gaps/B.md
    End Sub
End Class
