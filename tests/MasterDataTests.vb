''' <summary>
''' Exercises the master-data maintenance forms: employee add, edit, delete, tree clicks and search
''' in FrmRYSZ, one edit-and-save round trip per other form through EditAndSave, a product refresh,
''' a partner search and the process-materials grids. Tests insert rows with IDs in the 900s, press
''' toolbar buttons and menu items, then read the tables back with Cell or SQLHelper to confirm what
''' the form wrote. EditAndSave always edits the row with ID 1 and writes its old value back
''' afterwards, so a passing test leaves that row as it found it.
''' </summary>
Public Class MasterDataTests
    ''' <summary>
    ''' Appends the where clause itself, so sql must be a bare select without one; Rows(0) throws
    ''' when no row has that ID.
    ''' </summary>
    Private Shared Function Cell(ByVal sql As String, ByVal id As Integer) As Object
        Return SQLHelper.ExecuteDataTable(sql & " where ID=@id", New SqlParameter("@id", id)).Rows(0)(0)
    End Function

    ''' <summary>
    ''' Setting CurrentCell raises the grid's current-cell events, so the form reacts as it would to
    ''' a user moving there; First throws if the ID is not listed.
    ''' </summary>
    Private Shared Sub SelectID(ByVal dgv As DataGridView, ByVal id As Integer)
        Dim row As DataGridViewRow = dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("ID").Value) = id)
        dgv.CurrentCell = row.Cells("ID")
    End Sub

    ''' <summary>
    ''' Only root-node captions are returned, so employees are expected at the top level as [编码]名称,
    ''' for example [900]王九.
    ''' </summary>
    Private Shared Function Tree(ByVal f As FrmRYSZ) As String()
        Return f.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray
    End Function

    <Fact>
    Public Sub AddEmployeeSavesAnActiveRowAndShowsItInTheTree()
        Dim f As FrmRYSZ = Shown(New FrmRYSZ)
        ' Column 11 must be hidden from the moment the form loads.
        Assert.False(f.dgvInfo.Columns(11).Visible)
        ' Add must clear the code box, make it writable, enable the entry group and lock the
        ' toolbar until the row is saved.
        f.tsbAdd.PerformClick()
        Assert.Equal("", f.txtBM.Text)
        Assert.False(f.txtBM.ReadOnly)
        Assert.True(f.GroupBox1.Enabled)
        Assert.False(f.ToolStrip1.Enabled)
        ' SelectedValue 1 must be written as 职位部门ID 1.
        f.txtBM.Text = "900" : f.txtXM.Text = "王九" : f.cboBM.SelectedValue = 1 : f.cboHY.Text = "未婚"
        f.btnSave.PerformClick()
        Dim dt As DataTable = SQLHelper.ExecuteDataTable("select ID,名称,状态,职位部门ID,婚姻 from 员工信息表 where 编码='900'")
        ' 状态 is expected to be L although the test never sets it.
        Assert.Equal({"王九", "L", "1", "未婚"}, {dt.Rows(0)(1), dt.Rows(0)(2), dt.Rows(0)(3).ToString, dt.Rows(0)(4)})
        Assert.Contains("[900]王九", Tree(f))
        Assert.Contains(f.dgvInfo.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(1).Value.ToString = "900")
        ' After saving the form must return to browse mode, with save disabled and the toolbar
        ' enabled again.
        Assert.False(f.btnSave.Enabled)
        Assert.True(f.ToolStrip1.Enabled)
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 员工信息表 where 编码='900'")
    End Sub

    <Fact>
    Public Sub EditEmployeeFillsTheFieldsAndSavesTheRowBack()
        ' The row has 职位部门ID 1, which the edit must show as 生产部 in cboBM.
        SQLHelper.ExecuteNonQuery("insert into 员工信息表 (ID,编码,名称,岗位,职位部门ID,状态) values (901,'901','赵一','工人',1,'L')")
        Dim f As FrmRYSZ = Shown(New FrmRYSZ)
        SelectID(f.dgvInfo, 901)
        f.tsbEdit.PerformClick()
        Assert.Equal({"901", "赵一", "工人", "生产部"}, {f.txtBM.Text, f.txtXM.Text, f.cboRYGW.Text, f.cboBM.Text})
        f.txtXM.Text = "赵二"
        ' Only the name changes; the department ID must come back from the save still at 1.
        f.btnSave.PerformClick()
        Assert.Equal("赵二", Cell("select 名称 from 员工信息表", 901))
        Assert.Equal(1, CInt(Cell("select 职位部门ID from 员工信息表", 901)))
        Assert.Contains("[901]赵二", Tree(f))
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 员工信息表 where ID=901")
    End Sub

    <Fact>
    Public Sub DeleteEmployeeAsksAndOnlyYesDeletes()
        SQLHelper.ExecuteNonQuery("insert into 员工信息表 (ID,编码,名称,状态) values (902,'902','钱二','L')")
        Dim f As FrmRYSZ = Shown(New FrmRYSZ)
        SelectID(f.dgvInfo, 902)
        ' Single fails unless exactly one box appears, and its text must name the employee.
        Assert.Equal("确定删除员工钱二吗？", Answered(DialogResult.No, Sub() f.tsbDel.PerformClick()).Single)
        Assert.Equal(1, SQLHelper.ExecuteDataTable("select ID from 员工信息表 where ID=902").Rows.Count)
        Answered(DialogResult.Yes, Sub() f.tsbDel.PerformClick())
        Assert.Equal(0, SQLHelper.ExecuteDataTable("select ID from 员工信息表 where ID=902").Rows.Count)
        Assert.DoesNotContain("[902]钱二", Tree(f))
        Assert.DoesNotContain(f.dgvInfo.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value.ToString = "902")
        f.Close()
    End Sub

    <Fact>
    Public Sub ClickingATreeNodeSelectsItsEmployeeAndOneOfNoRowKeepsTheSelection()
        ' Row 904 has an empty code, giving the caption []王; 905's name itself starts with
        ' brackets, giving [905][实习]周五.
        SQLHelper.ExecuteNonQuery("insert into 员工信息表 (ID,编码,名称,状态) values (904,'','王','L'); insert into 员工信息表 (ID,编码,名称,状态) values (905,'905','[实习]周五','L')")
        ' Finally removes both rows even when an assert fails.
        Try
            Dim f As FrmRYSZ = Shown(New FrmRYSZ)
            ' The same pair is expected after both clicks: the second caption must leave
            ' RYDR.strBH and strYGXM on employee 904.
            For Each caption As String In {"[]王", "[905][实习]周五"}
                Dim node As TreeNode = f.TreeView1.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = caption)
                ' NodeMouseClick can only be raised through TreeView's protected OnNodeMouseClick,
                ' invoked here by reflection.
                Raise(f.TreeView1, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0))
                Assert.Equal({"904", "王"}, {RYDR.strBH, RYDR.strYGXM})
            Next
            f.Close()
        Finally
            SQLHelper.ExecuteNonQuery("delete from 员工信息表 where ID in (904, 905)")
        End Try
    End Sub

    <Fact>
    Public Sub FindEmployeeFromTheMenuEnterAndTheButton()
        SQLHelper.ExecuteNonQuery("insert into 员工信息表 (ID,编码,名称,状态) values (903,'903','孙三','L')")
        Dim f As FrmRYSZ = Shown(New FrmRYSZ)
        ' The first drop-down item of tsCZ must make tstFind visible.
        f.tsCZ.DropDownItems(0).PerformClick()
        Assert.True(f.tstFind.Visible)
        f.tstFind.Text = "903"
        ' Enter is sent as character 13 through the text box's OnKeyPress; it must select the
        ' match and keep the box open.
        Raise(f.tstFind.TextBox, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.Equal("孙三", f.dgvInfo.CurrentRow.Cells(2).Value)
        Assert.True(f.tstFind.Visible)
        ' Another row is made current first, so the button has to find 903 again by itself; the
        ' button also hides the box.
        f.dgvInfo.CurrentCell = f.dgvInfo.Rows(0).Cells(1)
        f.tsbFind.PerformClick()
        Assert.Equal("孙三", f.dgvInfo.CurrentRow.Cells(2).Value)
        Assert.False(f.tstFind.Visible)
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 员工信息表 where ID=903")
    End Sub

    ''' <summary>Shows f, edits row 1 through edit, types typed into box, saves and checks table.col; then restores it.</summary>
    Private Shared Sub EditAndSave(ByVal f As Form, ByVal dgv As DataGridView, ByVal edit As ToolStripButton, ByVal save As Button, ByVal box As Control, ByVal table As String, ByVal col As String, ByVal typed As String, Optional ByVal msg As String = "保存成功！", Optional ByVal after As Action = Nothing)
        ' Showing f again is harmless when a caller has already shown it, as the goods test does.
        Shown(f)
        SelectID(dgv, 1)
        edit.PerformClick()
        ' The stored value is read after the edit button, before anything is typed, so it can be
        ' compared and restored.
        Dim old As Object = Cell("select " & col & " from " & table, 1)
        ' The edit must load the stored value into box, compared as text.
        Assert.Equal(old.ToString, box.Text)
        box.Text = typed
        ' An empty msg means the save must raise no box; otherwise exactly that one text, for
        ' example the default 保存成功！.
        Assert.Equal(If(msg = "", {}, {msg}), Answered(DialogResult.OK, Sub() save.PerformClick()))
        Assert.Equal(typed, Cell("select " & col & " from " & table, 1).ToString)
        ' The grid column is looked up by the database column name, so the grid must show the
        ' saved value under the same name.
        Assert.Contains(dgv.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(col).Value.ToString = typed)
        ' The old value is restored with SQL before after runs and before the form closes.
        SQLHelper.ExecuteNonQuery("update " & table & " set " & col & "=@v where ID=1", New SqlParameter("@v", old))
        ' after runs while the form is still open, so it can inspect its controls.
        If after IsNot Nothing Then after()
        f.Close()
    End Sub

    <Fact>
    Public Sub EditAndSaveADepartment()
        Dim f As New FrmBMSZ
        EditAndSave(f, f.dgvInfo, f.tsbEdit, f.btnSave, f.tbPY, "部门表", "拼音", "scb2")
    End Sub

    <Fact>
    Public Sub EditAndSaveAWarehouse()
        Dim f As New FrmCKSZ
        EditAndSave(f, f.dgvInfo, f.tsbEdit, f.btnSave, f.cboLB, "仓库表", "类别", "成品库")
    End Sub

    <Fact>
    Public Sub EditAndSaveAProductPrice()
        Dim f As New FrmCPSZ
        EditAndSave(f, f.dgvInfo, f.tsbEdit, f.btnSave, f.txtDJ, "tb_ZLCP", "CPDJ", "12.5")
    End Sub

    <Fact>
    Public Sub EditAndSaveGoodsHidesTheEditBox()
        ' grpYD must be hidden at load and shown by Edit.
        Dim f As FrmHPXX = Shown(New FrmHPXX)
        Assert.False(f.grpYD.Visible)
        f.tsbEdit.PerformClick()
        Assert.True(f.grpYD.Visible)
        ' Goods saving raises no box, hence the empty msg, and the after check expects grpYD
        ' hidden again once saved.
        EditAndSave(f, f.dgvInfo, f.tsbEdit, f.btnSave, f.txtName, "货品表", "名称", "原料二", "", Sub() Assert.False(f.grpYD.Visible))
    End Sub

    <Fact>
    Public Sub EditAndSaveAPartner()
        Dim f As New FrmWLDW
        EditAndSave(f, f.dgvInfo, f.tsbEdit, f.btnSave, f.txtLXR, "tb_DWXX", "DWLXR", "王五")
    End Sub

    <Fact>
    Public Sub EditAndSaveAPriceClass()
        Dim f As New FrmJGLB
        EditAndSave(f, f.dgvInfo, f.tsbEdit, f.btnSave, f.txtMC, "价格类别表", "名称", "计时")
    End Sub

    <Fact>
    Public Sub EditAndSaveAPrice()
        Dim f As New FrmJGMX
        EditAndSave(f, f.dgvInfo, f.tsbEdit, f.btnSave, f.txtJG, "价格明细表", "价格", "2.5")
    End Sub

    <Fact>
    Public Sub EditAndSaveAWageItem()
        Dim f As New FrmGZXM
        EditAndSave(f, f.dgvInfo, f.tsbEdit, f.btnSave, f.txtMC, "工资项目表", "名称", "计时工资")
    End Sub

    <Fact>
    Public Sub EditAndSaveARejectReason()
        Dim f As New FrmBHGYY
        EditAndSave(f, f.dgvInfo, f.tsbEdit, f.btnSave, f.txtMC, "不合格原因表", "名称", "外观不良")
    End Sub

    <Fact>
    Public Sub ProductListRefreshShowsANewProduct()
        Dim f As FrmCPSZ = Shown(New FrmCPSZ)
        ' The product is inserted after the form loaded, so it can appear only if the refresh
        ' button reloads the list.
        SQLHelper.ExecuteNonQuery("insert into tb_ZLCP (ID,CPDM,CPMC) values (900,'ZZ900','测试品')")
        f.tsbBrush.PerformClick()
        Assert.Contains("ZZ900", Column(f.dgvInfo, "CPDM"))
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from tb_ZLCP where ID=900")
    End Sub

    <Fact>
    Public Sub PartnerFindMatchesPinyinStartOrNamePartLiterally()
        ' The doubled quote is one quote in SQL text, so the stored name holds brackets, a quote
        ' and % together.
        SQLHelper.ExecuteNonQuery("insert into tb_DWXX (ID,DWBH,DWMC,DWPY,DWLX) values (900,'GY900','供应[商]''%九','gyj','供应商')")
        Dim f As FrmWLDW = Shown(New FrmWLDW)
        Dim found As Func(Of String, String()) = Function(t)
                                                    f.tstPY.Text = t
                                                    f.tsbFind.PerformClick()
                                                    Return f.dgvInfo.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("DWBH").Value.ToString).ToArray
                                                End Function
        ' gy matches the start of the pinyin gyj.
        Assert.Equal({"GY900"}, found("gy"))
        ' This finds the partner only if brackets, the quote and % are treated as plain characters
        ' in the name.
        Assert.Equal({"GY900"}, found("[商]'%"))
        ' yj occurs inside gyj but not at its start and not in the name, so pinyin must be matched
        ' from its start only.
        Assert.Empty(found("yj"))
        ' An empty term lists all partners, including KH001, which must already exist in the
        ' table.
        Assert.Contains("KH001", found(""))
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from tb_DWXX where ID=900")
    End Sub

    <Fact>
    Public Sub ProcessesSelectEditQuantityAndDeleteLines()
        ' Product CP901 gets one process 工序九 and three material lines, one of each kind, with IDs
        ' 901 to 903 in the order of the three grids checked below.
        SQLHelper.ExecuteNonQuery("insert into tb_ZLCP (ID,CPDM,CPMC) values (901,'CP901','测试品'); insert into 产品工序表 values (901,'CP901',1,'工序九');" & _
            "insert into 工序用料表 values (901,'CP901','工序九','原材料','HP001','原料一',2); insert into 工序用料表 values (902,'CP901','工序九','投入半成品','B1','半成品一',1);" & _
            "insert into 工序用料表 values (903,'CP901','工序九','产出半成品','B2','半成品二',1)")
        Dim f As FrmCPGX = Shown(New FrmCPGX)
        ' With CP901 current, tsmClose_CP must fill dgvGX and the three materials grids.
        f.dgvCP.CurrentCell = f.dgvCP.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("CPDM").Value.ToString = "CP901").Cells("CPDM")
        f.tsmClose_CP.PerformClick()
        Assert.Equal("工序九", f.dgvGX.Rows.Cast(Of DataGridViewRow).Single.Cells("工序").Value)
        Dim grids As DataGridView() = {f.dgvYCL_SX, f.dgvBCP_SX, f.dgvBCP_CC}
        Assert.Equal({"HP001", "B1", "B2"}, grids.Select(Function(g) g.Rows.Cast(Of DataGridViewRow).Single.Cells("物料编码").Value.ToString).ToArray)
        ' 数量 must be the only editable column of dgvBCP_SX.
        Assert.Equal({"数量"}, f.dgvBCP_SX.Columns.Cast(Of DataGridViewColumn).Where(Function(c) Not c.ReadOnly).Select(Function(c) c.Name).ToArray)
        f.dgvBCP_SX.CurrentCell = f.dgvBCP_SX.Rows(0).Cells("数量")
        ' Setting the cell value must write to 工序用料表 at once, with no save button.
        f.dgvBCP_SX.CurrentCell.Value = 7.5
        Assert.Equal(7.5, CDbl(Cell("select 数量 from 工序用料表", 902)))
        ' Clearing the value must raise one box and leave the stored 7.5 untouched.
        Assert.Equal({"数量必须是数字！"}, Answered(DialogResult.OK, Sub() f.dgvBCP_SX.CurrentCell.Value = DBNull.Value))
        Assert.Equal(7.5, CDbl(Cell("select 数量 from 工序用料表", 902)))
        Dim dels As ToolStripMenuItem() = {f.tsmDel_ycl, f.tsmDel_SXBCP, f.tsmDel_CCBCP}
        ' grids(i), dels(i) and ID 901+i line up: i=0 removes ID 901 from dgvYCL_SX, i=1 ID 902
        ' and i=2 ID 903.
        For i As Integer = 0 To 2
            Dim del As ToolStripMenuItem = dels(i)
            grids(i).CurrentCell = grids(i).Rows(0).Cells("数量")
            Assert.Equal({"确定删除吗？"}, Answered(DialogResult.Yes, Sub() del.PerformClick()))
            Assert.Equal(0, grids(i).Rows.Count)
            Assert.Equal(0, SQLHelper.ExecuteDataTable("select ID from 工序用料表 where ID=" & (901 + i)).Rows.Count)
        Next
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from tb_ZLCP where ID=901; delete from 产品工序表 where ID=901")
    End Sub
End Class
