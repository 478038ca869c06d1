Imports UserControlmh
Public Class FrmDY
    Dim db As DataBase
    Dim dvInfo As DataView
    ''' <summary>
    ''' Shared fields keep their values after the dialog closes and are the same for every instance.
    ''' </summary>
    Public Shared strSource, strPY As String
    ''' <summary>
    ''' Each confirmed selection replaces this table rather than adding to it, so after
    ''' DialogResult.OK callers read exactly one row.
    ''' </summary>
    Public Shared dtXX As New DataTable

    Shared Sub New()
        MdlIni.Startup()
    End Sub

    Private Sub FrmDY_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        FilterData()
    End Sub

    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        ' Both arguments are Nothing, so ConfirmSelection must not rely on them.
        ConfirmSelection(Nothing, Nothing)
    End Sub

    Private Sub FrmDY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        ' Appending "" lets a Nothing value pass the same test, so an unset source also falls back
        ' to the default table.
        If strSource & "" = "" Then strSource = "员工信息表"
        db.Binddata(Nothing, strSource, mysql)
        dvInfo = db.GetDataView(mysql)
        dgvInfo.DataSource = dvInfo
        ' Restores the shared search text so reopening the dialog keeps the previous filter.
        txtPY.Text = strPY
        FilterData()
    End Sub

    Private Sub FilterData()
        strPY = txtPY.Text
        Dim s As String = LikeText(strPY)
        Dim filter As String = ""
        If strPY <> "" Then
            ' Builds an OR of LIKE tests over every string column; with text x and columns A and B
            ' it yields "[A] like '%x%' or [B] like '%x%'" (using LikeText's output). Empty text
            ' leaves the filter empty, showing all rows.
            For Each col As DataColumn In dvInfo.Table.Columns
                If col.DataType Is GetType(String) Then
                    If filter <> "" Then filter = filter & " or "
                    filter = filter & "[" & col.ColumnName & "] like '%" & s & "%'"
                End If
            Next
        End If
        dvInfo.RowFilter = filter
    End Sub

    Private Sub ConfirmSelection(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnter.Click
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        ' Clone copies only the schema, so ImportRow adds the current row into an empty table.
        dtXX = dvInfo.Table.Clone()
        dtXX.ImportRow(CType(dgvInfo.CurrentRow.DataBoundItem, DataRowView).Row)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
