Imports System.Data.SqlClient

Public Class FrmGZXM
    Dim db As DataBase

    Dim dvInfo As DataView
    Dim m_bIsClick As Boolean '判断单元格是否为单击
    Dim m_strID As String
    Dim dtInfo As DataTable
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Double-click reuses the toolbar edit path. Sender and e are passed as Nothing, so
    ''' tsbEdit_Click must not read either.
    ''' </summary>
    Private Sub dgvInfo_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs)
        dgvNo(dgvInfo, e)
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/B.md
    End Sub
End Class
