Imports System.Data, System.Data.SqlClient
Public Class FrmCPGX
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Only the load handler uses this connection object; every other query on the form goes
    ''' through SQLHelper with SqlParameter values.
    ''' </summary>
    Dim G_cn As DataBase
    ''' <summary>
    ''' Wraps mGX_dt, the selected product's process rows, which btun_select rebuilds each time.
    ''' </summary>
    Dim mGX_dv As DataView  '产品工序dataview
    Dim mGX_dt, mCP_dt, mInfo_cp1_dt As DataTable
    Dim mInfo_cp2_dt, mInfo_cp3_dt As DataTable
    Dim mInfo_gx1_dt, mInfo_gx2_dt As DataTable
    Dim Mstrsumtable As String
    Dim mgx_dr As DataRow

    Private Sub FrmCPGX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        G_cn = New DataBase
        ' All products, sorted by CPDM. The CPDM cell of the selected row is the key that
        ' btun_select uses to load processes and material lines.
        mCP_dt = G_cn.GetDataTable("select * from tb_ZLCP order by CPDM")
        dgvCP.DataSource = mCP_dt
    End Sub

    ''' <summary>
    ''' RowPostPaint fires after each row is drawn, so dgvNo runs again on every repaint of that
    ''' row, such as after scrolling or resizing.
    ''' </summary>
    Private Sub dgvCP_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvCP.RowPostPaint
        Call dgvNo(dgvCP, e)
    End Sub

    Private Sub dgvGX_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvGX.RowPostPaint
        Call dgvNo(dgvGX, e)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' CellValueChanged fires for each committed edit and also when code sets a cell, so
    ''' dgvValueChanged runs once per changed cell.
    ''' </summary>
    Private Sub dgvYCL_SX_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvYCL_SX.CellValueChanged
        Call dgvValueChanged(Me.dgvYCL_SX)
    End Sub

    Private Sub dgvBCP_SX_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBCP_SX.CellValueChanged
        Call dgvValueChanged(Me.dgvBCP_SX)
    End Sub

    Private Sub dgvBCP_CC_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBCP_CC.CellValueChanged
        Call dgvValueChanged(Me.dgvBCP_CC)
    End Sub

    Private Sub tsmDel_ycl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDel_ycl.Click
        ' Sender and e are passed as Nothing, so the called handlers must not read either
        ' argument.
        Call btun_del_Click(Nothing, Nothing)
    End Sub

    Private Sub tsmDel_SXBCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDel_SXBCP.Click
        Call btun_del_SXBCP(Nothing, Nothing)
    End Sub

    Private Sub tsmDel_CCBCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDel_CCBCP.Click
        Call btun_del_CCBCP(Nothing, Nothing)
    End Sub

    Private Sub tsmClose_CP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmClose_CP.Click
        ' Reloads the process grid and all three material grids for the product currently selected
        ' in dgvCP.
        Call btun_select(Nothing, Nothing)
    End Sub

    Private Sub dgvValueChanged(ByVal dgv As DataGridView)
        ' Skips the update when no row is current or the row has no database ID yet. The method
        ' reads the current row rather than the changed cell, so it assumes the edit happened
        ' there.
        If dgv.CurrentRow Is Nothing OrElse IsDBNull(dgv.CurrentRow.Cells("ID").Value) Then Exit Sub
        Dim sl As Object = dgv.CurrentRow.Cells("数量").Value
        ' For example, "2.5" passes and is saved as 2.5, while "abc" shows the message and nothing
        ' is written to the database.
        If Not IsNumeric(sl) Then
            MsgBox("数量必须是数字！")
            Exit Sub
        End If
        ' The UPDATE is keyed only by ID, so it works for any of the three grids, which all come
        ' from 工序用料表.
        SQLHelper.ExecuteNonQuery("update 工序用料表 set 数量=@sl where ID=@id", New SqlParameter("@sl", CDbl(sl)), New SqlParameter("@id", dgv.CurrentRow.Cells("ID").Value))
    End Sub

    Private Sub btun_del_Click(ByVal sender As Object, ByVal e As EventArgs)
        Call DelLine(dgvYCL_SX)
    End Sub

    Private Sub btun_del_SXBCP(ByVal sender As Object, ByVal e As EventArgs)
        Call DelLine(dgvBCP_SX)
    End Sub

    Private Sub btun_del_CCBCP(ByVal sender As Object, ByVal e As EventArgs)
        Call DelLine(dgvBCP_CC)
    End Sub

    ''' <summary>
    ''' Deletes the current line of dgv from 工序用料表 and from the grid's table.
    ''' </summary>
    Private Sub DelLine(ByVal dgv As DataGridView)
        If dgv.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("确定删除吗？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The database delete runs first, so if it throws, the grid row is not removed and
            ' stays in step with the table.
            SQLHelper.ExecuteNonQuery("delete from 工序用料表 where ID=@id", New SqlParameter("@id", dgv.CurrentRow.Cells("ID").Value))
            ' The row is deleted through its DataRowView so the bound DataTable drops it from the
            ' grid; the DataTable itself is never saved back.
            CType(dgv.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
        End If
    End Sub

    Private Sub btun_select(ByVal sender As Object, ByVal e As EventArgs)
        If dgvCP.CurrentRow Is Nothing Then Exit Sub
        ' The CPDM value is passed as a string to match the 产品编码 filter.
        Dim cp As String = dgvCP.CurrentRow.Cells("CPDM").Value.ToString
        mGX_dt = SQLHelper.ExecuteDataTable("select * from 产品工序表 where 产品编码=@cp order by 顺序", New SqlParameter("@cp", cp))
        ' The process table is shown through a DataView rather than bound directly, so it is
        ' ordered by 顺序 as loaded.
        mGX_dv = New DataView(mGX_dt)
        dgvGX.DataSource = mGX_dv
        ' Each grid gets only the lines of one 类型 value, so the same product fills three separate
        ' tables.
        mInfo_cp1_dt = BindGL(dgvYCL_SX, cp, "原材料")
        mInfo_cp2_dt = BindGL(dgvBCP_SX, cp, "投入半成品")
        mInfo_cp3_dt = BindGL(dgvBCP_CC, cp, "产出半成品")
    End Sub

    ''' <summary>
    ''' Binds dgv to the lines of product cp of type lx; only 数量 stays editable.
    ''' </summary>
    Private Function BindGL(ByVal dgv As DataGridView, ByVal cp As String, ByVal lx As String) As DataTable
        Dim dt As DataTable = SQLHelper.ExecuteDataTable("select * from 工序用料表 where 产品编码=@cp and 类型=@lx", New SqlParameter("@cp", cp), New SqlParameter("@lx", lx))
        ' Setting DataSource regenerates the columns, so the ReadOnly loop must run after it.
        dgv.DataSource = dt
        For Each col As DataGridViewColumn In dgv.Columns
            ' Every column except 数量 becomes read-only, so user edits can only come through the 数量
            ' cell that dgvValueChanged saves.
            col.ReadOnly = col.Name <> "数量"
        Next
        Return dt
    End Function
End Class
