''' <summary>
''' Loads every row of 价格类别表, ordered by 编码, into the grid and lets the user copy the current row's
''' 编码, 名称 and 拼音 into text boxes, either with the toolbar button or by double-clicking a cell. Save
''' writes the text boxes back to the row whose ID was copied. The edit and save handlers share that
''' ID through Key, so saving does nothing until a row has been picked. After a save the load
''' handler runs again to refill the grid.
''' </summary>
Public Class FrmJGLB
    Dim Connection As DataBase
    Dim dv As DataView
    Dim dt As DataTable
    Dim IsAdd As Boolean
    ''' <summary>
    ''' ID of the row last copied into the text boxes. It is Nothing until then, and VB treats
    ''' Nothing as equal to "", so the save guard also covers a form where no row was picked.
    ''' </summary>
    Dim Key As String

    Private Sub FrmJGLB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Connection = New DataBase
        dt = Connection.GetDataTable("select * from 价格类别表 order by 编码")
        dv = New DataView(dt)
        dgvInfo.DataSource = dv
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub dgvInfo_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellContentDoubleClick
        ' Reuses the edit toolbar handler with Nothing arguments, so that handler must not read
        ' sender or e.
        tsbEdit_Click(Nothing, Nothing)
    End Sub
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(Me.dgvInfo, e)
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbEdit.Click
        ' An empty grid has no current row, so nothing is copied and Key keeps any earlier ID.
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        With dgvInfo.CurrentRow
            txtBM.Text = .Cells("编码").Value.ToString
            txtMC.Text = .Cells("名称").Value.ToString
            txtPY.Text = .Cells("拼音").Value.ToString
            Key = .Cells("ID").Value.ToString
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        If Key = "" Then Exit Sub
        SQLHelper.ExecuteNonQuery("update 价格类别表 set 编码=@bm,名称=@mc,拼音=@py where ID=@id", New SqlClient.SqlParameter("@bm", txtBM.Text), _
            New SqlClient.SqlParameter("@mc", txtMC.Text), New SqlClient.SqlParameter("@py", txtPY.Text), New SqlClient.SqlParameter("@id", Key))
        ' Re-querying builds a fresh table and view so the grid shows the saved values. Key is not
        ' cleared, so a second save writes to the same ID again.
        FrmJGLB_Load(Nothing, Nothing)
        MsgBox("保存成功！")
    End Sub
End Class
