Imports System.Data
Imports System.Data.OleDb
Public Class FrmCPSZ

    Dim db As DataBase
    Dim dvInfo As DataView
    Dim dtInfo As DataTable

    Dim blnFlag As Boolean
    Dim strFlag As String

    Shared Sub New()
        MdlIni.Startup()
    End Sub

    Private Sub FrmCPSZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' db must be created before LoadData runs, because LoadData queries through it. An empty
        ' filter shows every row.
        db = New DataBase : LoadData("")
    End Sub

    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both arguments are Nothing, so the called routine must not rely on sender or e.
    ''' </summary>
    Private Sub dgvInfo_CellEvent(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        ' Double-clicking a cell copies the current row into the edit fields, just as the Edit
        ' button does.
        Call tsbEdit_Click(Nothing, Nothing)

    End Sub


    ''' <summary>
    ''' Runs after every row repaint, including scrolling, so keep this call cheap.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Call dgvNo(dgvInfo, e)
    End Sub

    Private Sub LoadAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbBrush.Click
        ' Re-queries the table and clears any row filter.
        Call LoadData("")

    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbEdit.Click
        ' With an empty grid there is no current row, so the edit fields keep their contents.
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        With dgvInfo.CurrentRow
            txtBM.Text = .Cells("CPDM").Value.ToString
            txtMC.Text = .Cells("CPMC").Value.ToString
            txtPY.Text = .Cells("CPPY").Value.ToString
            txtGG.Text = .Cells("CPGG").Value.ToString
            cboDW.Text = .Cells("CPDW").Value.ToString
            txtDJ.Text = .Cells("CPDJ").Value.ToString
            ' gbInfo.Tag holds the row's ID. btnSave_Click uses it as the key of the row to
            ' update.
            gbInfo.Tag = .Cells("ID").Value.ToString
        End With
    End Sub

    Private Sub LoadData(ByVal strFilter As String)
        ' Every call re-reads the whole table. Filtering happens only on the client, through the
        ' DataView's RowFilter.
        dtInfo = db.GetDataTable("select * from tb_ZLCP order by CPDM")
        dvInfo = New DataView(dtInfo)
        dvInfo.RowFilter = strFilter
        dgvInfo.DataSource = dvInfo
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' Tag stays unset until a row has been picked with Edit or a double-click, so Save does
        ' nothing before then.
        If CStr(gbInfo.Tag) = "" Then Exit Sub
        ' Val keeps only a leading number from the price text, so "12.5元" becomes 12.5 and "abc"
        ' becomes 0. The update runs through SQLHelper, while reads go through db.
        SQLHelper.ExecuteNonQuery("update tb_ZLCP set CPDM=@dm,CPMC=@mc,CPPY=@py,CPGG=@gg,CPDW=@dw,CPDJ=@dj where ID=@id", New SqlClient.SqlParameter("@dm", txtBM.Text), _
            New SqlClient.SqlParameter("@mc", txtMC.Text), New SqlClient.SqlParameter("@py", txtPY.Text), New SqlClient.SqlParameter("@gg", txtGG.Text), _
            New SqlClient.SqlParameter("@dw", cboDW.Text), New SqlClient.SqlParameter("@dj", Val(txtDJ.Text)), New SqlClient.SqlParameter("@id", gbInfo.Tag))
        ' Reloading shows the saved values. Tag is not cleared, so another Save updates the same
        ' row again.
        LoadData("")
        MsgBox("保存成功！")
    End Sub
End Class
