Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Keeps trading-partner records. Double-clicking a grid cell and the edit button both lead into
''' the same edit path.
''' </summary>
Public Class FrmWLDW
    ''' <summary>
    ''' Loads the whole tb_DWXX table, ordered by DWBH, into a DataView on the grid and narrows it
    ''' with a row filter. The current row can be copied into the edit boxes and written back. Load,
    ''' the find button and a successful save all go through LoadData, which queries the database
    ''' again each time. The edit path stores the row's ID in Panel1.Tag. That tag is the only link
    ''' between the row that was picked and the row the save updates.
    ''' </summary>
    Dim db As DataBase
    Dim dv As DataView '数据视图
    Dim dvFind As DataView '数据视图
    Dim isNew As Boolean '用于判断新增还是编辑
    Dim dtRefresh As DataTable '用于刷洗
    Dim str1, str2, str3 As String

    Private Sub FrmWLDW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase : LoadData("")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click, tsbClose.Click
        Me.Close()
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        ' The edit handler is reused with Nothing for sender and e, so tsbEdit_Click must not read
        ' either argument.
        Call tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub

    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        Call LoadData("")
    End Sub

    Private Sub tstPY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstPY.Click
        tstPY.Focus()
    End Sub

    ''' <summary>
    ''' Copies the current row's cells into the edit boxes; calling ToString on each Value makes a
    ''' DBNull cell show as an empty box. The early exit when no row is current also covers the
    ''' double-click path.
    ''' </summary>
    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbEdit.Click
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        With dgvInfo.CurrentRow
            txtDWBH.Text = .Cells("DWBH").Value.ToString
            txtDWCM.Text = .Cells("DWMC").Value.ToString
            txtPY.Text = .Cells("DWPY").Value.ToString
            cboLX.Text = .Cells("DWLX").Value.ToString
            txtLXR.Text = .Cells("DWLXR").Value.ToString
            txtTel.Text = .Cells("DWDH").Value.ToString
            Panel1.Tag = .Cells("ID").Value.ToString
        End With
    End Sub

    ''' <summary>
    ''' With no filter given, the text of tstPY filters by 拼音 prefix or part of the name.
    ''' </summary>
    Private Sub LoadData(ByVal strFilter As String)
        ' The full table is read again each time, and filtering happens afterward in memory on the
        ' DataView, not in the SQL.
        dtRefresh = db.GetDataTable("select * from tb_DWXX order by DWBH")
        dv = New DataView(dtRefresh)
        ' An explicit filter wins over the toolbar text. For example, if LikeText returns ab, the
        ' filter becomes DWPY like 'ab%' or DWMC like '%ab%', which matches pinyin starting with
        ' ab or names containing it. An empty filter shows every row.
        If strFilter = "" And tstPY.Text <> "" Then
            Dim t As String = LikeText(tstPY.Text)
            strFilter = "DWPY like '" & t & "%' or DWMC like '%" & t & "%'"
        End If
        dv.RowFilter = strFilter
        dgvInfo.DataSource = dv
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' Panel1.Tag is set only by tsbEdit_Click. Until a row has been edited, CStr turns the
        ' Nothing tag into an empty string and the save is skipped.
        If CStr(Panel1.Tag) = "" Then Exit Sub
        SQLHelper.ExecuteNonQuery("update tb_DWXX set DWBH=@bh,DWMC=@mc,DWPY=@py,DWLX=@lx,DWLXR=@lxr,DWDH=@dh where ID=@id", New SqlParameter("@bh", txtDWBH.Text), _
            New SqlParameter("@mc", txtDWCM.Text), New SqlParameter("@py", txtPY.Text), New SqlParameter("@lx", cboLX.Text), New SqlParameter("@lxr", txtLXR.Text), _
            New SqlParameter("@dh", txtTel.Text), New SqlParameter("@id", Panel1.Tag))
        ' Reloading rebuilds the view with the current tstPY filter, so the grid shows the saved
        ' values.
        LoadData("")
        MsgBox("保存成功！")
    End Sub
End Class
