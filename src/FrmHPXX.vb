Imports System.Data.SqlClient

Public Class FrmHPXX
    Dim db As DataBase

    Dim dvYD, dvMain As DataView
    Dim conn As SqlConnection
    Dim dTable As DataTable
    Dim m_strFlag As String
    Dim m_bIsYD As Boolean
    Dim m_strBM As String
    Dim m_strYDBM As String
    Dim m_strZDM As String
    Dim m_strID As String
    Dim m_strCPTM As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only hides the panel; this handler leaves its fields as they are.
    ''' </summary>
    Private Sub btnQuitYD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        grpYD.Visible = False
    End Sub

    Private Sub txtBM_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        txtBM.Focus()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Save()
    End Sub

    ''' <summary>
    ''' Double-click edits through the toolbar handler with Nothing for sender and e, which
    ''' tsbEdit_Click must tolerate.
    ''' </summary>
    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/B.md
    End Sub

    Private Sub Save()
        ' TODO: gaps/B.md
    End Sub
End Class
