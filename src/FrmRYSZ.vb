' Maintains employee rows in 员工信息表 through a grid, a tree and an edit panel. Picking an employee
' in either list stores its ID in Dqduxh and copies the ID and name into RYDR. Add and Edit unlock
' the panel through EditMode, and Save runs SaveData, which inserts or updates depending on
' AddNew. SaveData and DelRec both end with RefreshData, which reloads the grid, DT, DV and DV1
' and rebuilds the tree. Load must fill DB, DT, DV and DV1 before any handler uses them.
Option Strict On

Imports System.Data
Imports System.Data.SqlClient
Public Class FrmRYSZ

    ''' <summary>
    ''' Created in Load and replaced by any custom query menu item, so later refreshes read through
    ''' whichever instance was made last.
    ''' </summary>
    Dim DB As DataBase
    ''' <summary>
    ''' DV resolves tree clicks by name, and DV1 resolves Editrec by ID; separate views keep those
    ''' two RowFilters apart.
    ''' </summary>
    Dim DV, DV1 As DataView
    Dim B As Boolean
    Dim DT As DataTable
    Dim SQL As String
    ''' <summary>
    ''' Set True by AddRec and False by Editrec; btnSave reads it to choose insert (1) or update
    ''' (2).
    ''' </summary>
    Dim AddNew As Boolean
    ''' <summary>
    ''' ID of the current employee as text; "未选中" means nothing is picked, at load and after a
    ''' delete.
    ''' </summary>
    Dim Dqduxh As String

    Private Sub FrmRYSZ_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only the ID in RYDR is cleared on close; strYGXM keeps the last name.
        RYDR.strBH = ""
    End Sub

    Private Sub FrmRYSZ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DB = New DataBase
        Call DB.Binddata(dgvInfo, "员工信息表", mysql)
        Dqduxh = "未选中"
        Call BindAColumn(dgvInfo, "职位部门ID", mysql)
        ' Hidden by position, so it depends on the column order that Binddata and BindAColumn
        ' produce.
        dgvInfo.Columns(11).Visible = False
        Call dgvStyle1(dgvInfo)
        BindBMCbo(Me.cboBM, DB)

        dgvInfo.ColumnHeadersDefaultCellStyle.Font = New Font("楷体", 13, FontStyle.Bold)

        DT = DB.GetDataTable(mysql)
        DV = DB.GetDataView(mysql)
        DV1 = DB.GetDataView(mysql)
        Call LoadTree()
        ' The tree is built from unfiltered DT, so it lists every status, while DV only matches 状态
        ' 'L' until a tree click replaces this filter.
        DV.RowFilter = "状态='L'"
        Call dgvStyle1(dgvInfo)
        ' Removes the "单位:" label and keeps at most four characters; a label of "单位:ABCDEF" gives
        ' "ABCD".
        tstFind.Text = Strings.Left(FrmMain.tslUnit.Text.Replace("单位:", ""), 4)

        Call BindRYGWcbo(Me.cboRYGW, DB)

        ' The blank first item lets the marital status be saved empty.
        cboHY.Items.Add("")
        cboHY.Items.Add("已婚")
        cboHY.Items.Add("未婚")
    End Sub

    '具体操作
    Private Sub tsCZ_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsCZ.DropDownItemClicked
        ' Items are matched by caption text; every other item opens FrmZDY on a fresh DataBase,
        ' which then replaces DB.
        Select Case e.ClickedItem.Text
            Case "自定义查找"
                tstFind.Visible = True
                tstFind.Focus()
                ToolStripLabel1.Visible = True

            Case Else
                DB = New DataBase
                Dim FrmZDY As New FrmZDY(DB)
                FrmZDY.ShowDialog()
        End Select

    End Sub
    '单击员工姓名,把该员工的信息显示在人员信息中
    Private Sub TreeView1_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        ' Captions have the form "[编码]名称", possibly with the "附属单位--" prefix; only the text after
        ' the last "]" is used.
        If e.Node.Text <> "" Then
            Dim strName As String
            Dim intPos As Integer

            If Strings.Left(e.Node.Text, 4) = "附属单位" Then
                strName = e.Node.Text.Replace("附属单位--", "")
                intPos = strName.LastIndexOf("]")
                ' For "[07]AB", intPos is 3 and Substring(4, 2) gives "AB". With no "]", intPos is
                ' -1 and the whole caption is kept.
                strName = strName.Substring(intPos + 1, strName.Length - intPos - 1)
            Else
                strName = e.Node.Text
                intPos = strName.LastIndexOf("]")
                strName = strName.Substring(intPos + 1, strName.Length - intPos - 1)
            End If


            ' A caption ending in "]" yields an empty name, and the selection is not changed.
            If strName <> "" Then
                ' Quotes are doubled for the filter syntax. This replaces the 状态 filter, and DV
                ' stays filtered by this name until RefreshData.
                DV.RowFilter = "名称='" & strName.Replace("'", "''") & "'"

                ' Column 0 of the first match becomes the current ID and column 2 the name, both
                ' mirrored into RYDR; a caption that names no row leaves the selection as it was.
                If DV.Count = 0 Then Exit Sub
                Dqduxh = DV.Item(0).Item(0).ToString

                RYDR.strYGXM = DV.Item(0).Item(2).ToString
                RYDR.strBH = Dqduxh
            End If
        End If
    End Sub
    Private Sub dgvInfo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvInfo.SelectionChanged
        ' Same state as a tree click, taken from cell 0 (ID) and cell 2 (name) of the first
        ' selected row; whichever fires last wins.
        If dgvInfo.SelectedRows.Count > 0 Then
            Dim Drw As DataGridViewRow = dgvInfo.SelectedRows(0)
            Dqduxh = Drw.Cells(0).Value.ToString
            RYDR.strYGXM = Drw.Cells(2).Value.ToString
            RYDR.strBH = Dqduxh
        End If

    End Sub

    '增加一条记录
    Private Sub tsbAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdd.Click
        Call AddRec()
    End Sub

    '编辑一条记录
    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        Call Editrec()
    End Sub
    '删除一条记录
    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        Call DelRec()
    End Sub
    '查找
    Private Sub tstFind_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tstFind.KeyPress
        ' Enter runs the search without hiding the box; the mode follows tsbFind's current
        ' caption.
        If e.KeyChar = ControlChars.Cr Then
            If Me.tsbFind.Text = "快速查找" Then
                QuickFindRec(dgvInfo, tstFind.Text, 1)
            Else
                FindRec(dgvInfo, tstFind.Text)
            End If
        End If
    End Sub

    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        If Me.tsbFind.Text = "快速查找" Then
            QuickFindRec(dgvInfo, tstFind.Text, 1)
        Else
            FindRec(dgvInfo, tstFind.Text)
        End If
        ' Unlike the Enter path, the button hides the search box and label afterwards.
        ToolStripLabel1.Visible = False
        tstFind.Visible = False
    End Sub
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Exact reverse of EditMode; it is also called by SaveData after every save.
        txtBM.ReadOnly = True
        txtXM.ReadOnly = True
        txtPY.ReadOnly = True
        txtBarcode.ReadOnly = True
        btnSave.Enabled = False
        btnClose.Enabled = False
        GroupBox1.Enabled = False
        ToolStrip1.Enabled = True
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If AddNew = True Then
            Call SaveData(1)
        Else
            Call SaveData(2)
        End If

    End Sub
    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        ' Reuses the Edit path, including its no-selection check.
        Call tsbEdit_Click(Nothing, Nothing)
    End Sub
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub

    Private Sub AddRec()
        txtBM.Text = "" : txtXM.Text = "" : txtPY.Text = "" : txtBarcode.Text = ""
        ' SelectedIndex -1 leaves cboBM.SelectedValue as Nothing, which SaveData turns into NULL.
        cboBM.SelectedIndex = -1 : cboRYGW.SelectedIndex = -1 : cboHY.SelectedIndex = -1
        AddNew = True
        Call EditMode()
        txtBM.Focus()
    End Sub

    ''' <summary>
    ''' Enters edit mode: the inverse of btnClose_Click.
    ''' </summary>
    Private Sub EditMode()
        txtBM.ReadOnly = False
        txtXM.ReadOnly = False
        txtPY.ReadOnly = False
        txtBarcode.ReadOnly = False
        btnSave.Enabled = True
        btnClose.Enabled = True
        GroupBox1.Enabled = True
        ToolStrip1.Enabled = False
    End Sub

    Private Sub Editrec()
        If Dqduxh = "未选中" Then
            MsgBox("请先选择员工！")
            Exit Sub
        End If
        ' No quotes in the filter, so ID is compared as a number.
        DV1.RowFilter = "ID=" & Dqduxh
        Dim drv As DataRowView = DV1(0)
        txtBM.Text = drv("编码").ToString
        txtXM.Text = drv("名称").ToString
        txtPY.Text = drv("拼音").ToString
        txtBarcode.Text = drv("条码").ToString
        cboBM.SelectedValue = drv("职位部门ID")
        cboRYGW.Text = drv("岗位").ToString
        cboHY.Text = drv("婚姻").ToString
        AddNew = False
        Call EditMode()
    End Sub

    Private Sub DelRec()
        If Dqduxh = "未选中" Then
            MsgBox("请先选择员工！")
            Exit Sub
        End If
        ' The prompt shows the name mirrored at selection time.
        If MsgBox("确定删除员工" & RYDR.strYGXM & "吗？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            SQLHelper.ExecuteNonQuery("delete from 员工信息表 where ID=@id", New SqlParameter("@id", Dqduxh))
            ' Reset so that Edit and Delete ask for a new selection instead of acting on the
            ' removed ID.
            Dqduxh = "未选中"
            RYDR.strBH = ""
            RYDR.strYGXM = ""
            Call RefreshData()
        End If
    End Sub

    ''' <summary>
    ''' 1 inserts a new employee, 2 updates the one in Dqduxh.
    ''' </summary>
    Private Sub SaveData(ByVal intFlag As Integer)
        Dim bmid As Object = cboBM.SelectedValue
        ' A parameter whose value is Nothing sends no value, so DBNull is needed to store NULL for
        ' "no department".
        If bmid Is Nothing Then bmid = DBNull.Value
        If intFlag = 1 Then
            ' The new ID is computed inside the statement: with a maximum of 41 the row gets 42,
            ' and an empty table gives 1. The 'L' status makes the new row pass DV's default
            ' filter.
            SQLHelper.ExecuteNonQuery("insert into 员工信息表 (ID,编码,名称,拼音,条码,婚姻,岗位,职位部门ID,状态) select coalesce(max(ID),0)+1,@bm,@mc,@py,@tm,@hy,@gw,@bmid,'L' from 员工信息表", _
                New SqlParameter("@bm", txtBM.Text), New SqlParameter("@mc", txtXM.Text), New SqlParameter("@py", txtPY.Text), New SqlParameter("@tm", txtBarcode.Text), _
                New SqlParameter("@hy", cboHY.Text), New SqlParameter("@gw", cboRYGW.Text), New SqlParameter("@bmid", bmid))
        Else
            ' ID and 状态 are never changed by an edit; the row is found by Dqduxh at the moment of
            ' saving.
            SQLHelper.ExecuteNonQuery("update 员工信息表 set 编码=@bm,名称=@mc,拼音=@py,条码=@tm,婚姻=@hy,岗位=@gw,职位部门ID=@bmid where ID=@id", _
                New SqlParameter("@bm", txtBM.Text), New SqlParameter("@mc", txtXM.Text), New SqlParameter("@py", txtPY.Text), New SqlParameter("@tm", txtBarcode.Text), _
                New SqlParameter("@hy", cboHY.Text), New SqlParameter("@gw", cboRYGW.Text), New SqlParameter("@bmid", bmid), New SqlParameter("@id", Dqduxh))
        End If
        ' Reloads first, then locks the panel again.
        Call RefreshData()
        Call btnClose_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Refills the bound table in place, so BindAColumn's column keeps its place.
    ''' </summary>
    Private Sub RefreshData()
        Dim dtGrid As DataTable = CType(dgvInfo.DataSource, DataTable)
        ' Cleared before merging because Merge would otherwise append the reloaded rows after the
        ' old ones.
        dtGrid.Clear()
        dtGrid.Merge(DB.GetDataTable(mysql))
        ' Fresh objects drop any name filter left by a tree click; the status filter is applied
        ' again below.
        DT = DB.GetDataTable(mysql)
        DV = DB.GetDataView(mysql)
        DV.RowFilter = "状态='L'"
        DV1 = DB.GetDataView(mysql)
        ' Must run last because it reads the new DT.
        Call LoadTree()
    End Sub

    Private Sub LoadTree()
        ' Rebuilt from scratch as one root node per row. NodeMouseClick parses the "[编码]名称"
        ' caption back, so both must change together.
        TreeView1.Nodes.Clear()
        For Each dr As DataRow In DT.Rows
            TreeView1.Nodes.Add("[" & dr("编码").ToString & "]" & dr("名称").ToString)
        Next
    End Sub
End Class
