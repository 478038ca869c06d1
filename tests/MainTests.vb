''' <summary>
''' Drives the login, main window, password, permission, registration, dictionary, lookup and
''' custom-query forms the way a user would, then checks the texts Answered captured, the forms'
''' state and the database rows left behind. Tests that need their own users or rows create them
''' through SQLHelper with codes in the 900s and delete them at the end. They therefore expect to
''' run one at a time against one shared database. SignIn is both a test subject and setup: after
''' it, FrmLogin's shared strYHBM and strYHMC hold the signed-in user, and the password test relies
''' on that when it changes user 901's password.
''' </summary>
Public Class MainTests
    Private Shared Sub AddUser(ByVal bm As String, ByVal mm As String)
        ' Both tables are cleared for bm first, so the call can be repeated when an earlier run
        ' left user bm behind; the insert passes bm for the first two columns of 用户表 and mm for
        ' the third.
        SQLHelper.ExecuteNonQuery("delete from 用户表 where 用户编码=@bm; delete from 权限表 where 用户编码=@bm; insert into 用户表 values (@bm,@bm,@mm)", New SqlParameter("@bm", bm), New SqlParameter("@mm", mm))
    End Sub

    ''' <summary>
    ''' Returns the form even after it has closed, so callers can read bResult and IsDisposed; texts
    ''' receives every message box the OK click raised, each answered OK.
    ''' </summary>
    Private Shared Function SignIn(ByVal bm As String, ByVal mm As String, ByRef texts As List(Of String)) As FrmLogin
        Dim f As New FrmLogin
        ' Shown pumps events once after Show, so load-time setup runs before the user code and
        ' password are set.
        Shown(f)
        f.cboName.SelectedValue = bm
        f.txtPwd.Text = mm
        ' OK is the only answer given, so the outcome of the click is judged from the form
        ' afterwards, not from the boxes.
        texts = Answered(DialogResult.OK, Sub() f.btnOk.PerformClick())
        Return f
    End Function

    <Fact>
    Public Sub SignInRefusesAWrongPasswordAndKeepsTheUserOnTheRightOne()
        Dim texts As List(Of String) = Nothing
        ' A wrong password must raise exactly one box and leave the login form open with bResult
        ' False.
        Dim f As FrmLogin = SignIn("001", "x", texts)
        Assert.Equal({"密码不正确，请重新输入！"}, texts.ToArray())
        Assert.False(f.bResult)
        Assert.True(f.Visible)
        ' The failed form stayed open, so it is closed by hand and a new FrmLogin is used for the
        ' retry.
        f.Close()
        ' The empty password is the one the database is expected to hold for 001; success raises
        ' no box, disposes the form and publishes code and name through the shared fields.
        f = SignIn("001", "", texts)
        Assert.Empty(texts)
        Assert.True(f.bResult)
        Assert.True(f.IsDisposed)
        Assert.Equal("001", FrmLogin.strYHBM)
        Assert.Equal("admin", FrmLogin.strYHMC)
    End Sub

    <Fact>
    Public Sub MenuItemAndTreeNodeOpenTheirFormOnceAsMdiChildren()
        ' The My.Forms default instance is used; My.Forms hands out a new instance once the old
        ' one is disposed, so closing it at the end gives the next test a fresh main window.
        Dim main As FrmMain = Global.企业管理系统.My.MyProject.Forms.FrmMain
        Shown(main)
        Dim tags As New List(Of String)
        ' walk recurses into every drop-down, so Tags of nested menu items are collected as well
        ' as top-level ones; items without a Tag are skipped.
        Dim walk As Action(Of ToolStripItemCollection) = Sub(items)
                                                              For Each it As ToolStripItem In items
                                                                  If it.Tag IsNot Nothing Then tags.Add(CStr(it.Tag))
                                                                  If TypeOf it Is ToolStripMenuItem Then walk(CType(it, ToolStripMenuItem).DropDownItems)
                                                              Next
                                                          End Sub
        walk(main.MenuInfo.Items)
        ' Duplicate Tags are tolerated because the count of 64 is taken after Distinct.
        Assert.Equal(64, tags.Distinct.Count)
        ' Each Tag must name a Form type in the 企业管理系统 namespace; Assembly.GetType returns Nothing
        ' for an unknown name and IsAssignableFrom(Nothing) is False, so a misspelt Tag fails with
        ' the Tag itself as the message.
        Assert.All(tags, Sub(n) Assert.True(GetType(Form).IsAssignableFrom(GetType(FrmMain).Assembly.GetType("企业管理系统." & n)), n))
        ' The first item is clicked again after the second; the asserts expect no second copy of
        ' its form and that form to become the active child.
        main.tsmSJZD.PerformClick()
        main.tsmCPKC.PerformClick()
        main.tsmSJZD.PerformClick()
        ' DoEvents lets pending activation messages run before MdiChildren and ActiveMdiChild are
        ' read.
        Application.DoEvents()
        Assert.Equal({"FrmCPKC", "FrmSJZD"}, main.MdiChildren.Select(Function(c) c.GetType.Name).OrderBy(Function(n) n).ToArray())
        Assert.Equal("FrmSJZD", main.ActiveMdiChild.GetType.Name)
        ' Only SelectedNode is set, with no click; that alone must open FrmUser and switch the
        ' left tab control to TabJCSZ.
        main.trvGL.SelectedNode = main.trvGL.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "用户管理")
        Application.DoEvents()
        Assert.Same(main.TabJCSZ, main.TabLeft.SelectedTab)
        Assert.Contains("FrmUser", main.MdiChildren.Select(Function(c) c.GetType.Name))
        main.Close()
    End Sub

    <Fact>
    Public Sub ClosingTheOrderLinesAndTheSemiFinishedReceiptsLeavesTheMainWindowWorking()
        Dim main As FrmMain = Global.企业管理系统.My.MyProject.Forms.FrmMain
        Shown(main)
        ' Each form is opened and then closed as the active child; the later click then checks
        ' that the main window can still open a child and that no closed child lingers in
        ' MdiChildren.
        For Each item As ToolStripMenuItem In {main.tsmXSDD, main.tsmBCPRK}
            item.PerformClick()
            Application.DoEvents()
            ' ActiveMdiChild is the form just opened only because DoEvents ran after the click.
            main.ActiveMdiChild.Close()
        Next
        main.tsmCPKC.PerformClick()
        Application.DoEvents()
        Assert.Equal({"FrmCPKC"}, main.MdiChildren.Select(Function(c) c.GetType.Name).ToArray())
        main.Close()
    End Sub

    <Fact>
    Public Sub PasswordChangeChecksBothNewOnesAndTheOldOneOfTheSignedInUser()
        ' User 901 is recreated with password old; AddUser also clears any permissions left under
        ' that code.
        AddUser("901", "old")
        Dim texts As List(Of String) = Nothing
        ' Signing in makes 901 the current user, whose stored password the change is checked
        ' against.
        SignIn("901", "old", texts)
        Dim f As New FrmXGMM
        Shown(f)
        ' First attempt: the old password is right but the two new ones differ.
        f.txtYMM.Text = "old" : f.txtNewPW.Text = "n1" : f.txtPWRE.Text = "n2"
        texts = Answered(DialogResult.OK, Sub() f.btnSave.PerformClick())
        ' Second attempt: the new ones now match but the old one is wrong; the stored password
        ' must still be old after both refusals.
        f.txtYMM.Text = "bad" : f.txtPWRE.Text = "n1"
        texts.AddRange(Answered(DialogResult.OK, Sub() f.btnSave.PerformClick()))
        Assert.Equal("old", SQLHelper.ExecuteDataTable("select 密码 from 用户表 where 用户编码='901'").Rows(0)!密码)
        ' Third attempt: all fields are right; the three texts must arrive in attempt order, and
        ' success disposes the form.
        f.txtYMM.Text = "old"
        texts.AddRange(Answered(DialogResult.OK, Sub() f.btnSave.PerformClick()))
        Assert.Equal({"两次输入的新密码不一致！", "原密码不正确！", "密码修改成功！"}, texts.ToArray())
        Assert.Equal("n1", SQLHelper.ExecuteDataTable("select 密码 from 用户表 where 用户编码='901'").Rows(0)!密码)
        Assert.True(f.IsDisposed)
        SQLHelper.ExecuteNonQuery("delete from 用户表 where 用户编码='901'")
    End Sub

    ''' <summary>How many of clb's items the screen shows ticked.</summary>
    Private Shared Function TicksOnScreen(ByVal clb As CheckedListBox) As Integer
        ' The ticks are read off the screen rather than from CheckedItems, so the count reflects
        ' what was drawn after the list changed.
        Dim bmp As Drawing.Bitmap = OnScreen(clb)
        ' For each item the pixel 6 across and 8 down inside its row is sampled, and brightness
        ' under 0.5 counts as a tick; an item whose rectangle starts at Y=16 is sampled at (6,
        ' 24).
        Return Enumerable.Range(0, clb.Items.Count).Count(Function(i) bmp.GetPixel(6, clb.GetItemRectangle(i).Y + 8).GetBrightness() < 0.5)
    End Function

    <Fact>
    Public Sub PermissionListFollowsTheSelectedUser()
        ' User 902 gets one permission row, which must show as the only checked item once its grid
        ' row becomes current.
        AddUser("902", "")
        SQLHelper.ExecuteNonQuery("insert into 权限表 values ('902','测试权限')")
        Dim f As New FrmQXFP
        Shown(f)
        Dim row As DataGridViewRow = f.dgvInfo.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("用户编码").Value) = "902")
        f.dgvInfo.CurrentCell = row.Cells(0)
        Assert.Equal({"测试权限"}, f.clbList.CheckedItems.Cast(Of String).ToArray())
        ' Moving to another user must remove the item from the list entirely, not just uncheck it.
        f.dgvInfo.CurrentCell = f.dgvInfo.Rows(0).Cells(0)
        Assert.DoesNotContain("测试权限", f.clbList.Items.Cast(Of String))
        AddUser("903", "")
        ' After these inserts 902 and 903 each have two permissions, so both must show exactly two
        ' ticks.
        SQLHelper.ExecuteNonQuery("insert into 权限表 values ('903','甲'); insert into 权限表 values ('903','乙'); insert into 权限表 values ('902','丁')")
        ' The grid is rebound by hand because 903 did not exist when the form loaded.
        f.dgvInfo.DataSource = SQLHelper.ExecuteDataTable("select 用户编码,用户名 from 用户表 order by 用户编码")
        For Each bm As String In {"902", "903"}
            f.dgvInfo.CurrentCell = f.dgvInfo.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("用户编码").Value) = bm).Cells(0)
            ' DoEvents lets the list repaint before its pixels are read.
            Application.DoEvents()
            Assert.Equal(2, TicksOnScreen(f.clbList))
        Next
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 用户表 where 用户编码 in ('902','903'); delete from 权限表 where 用户编码 in ('902','903')")
    End Sub

    <Fact>
    Public Sub RegistrationRefusesAnEmptyAndAWrongCode()
        Dim f As New FrmReg
        Shown(f)
        f.btnInfo.PerformClick()
        ' An empty code comes first and then one holding a quote and an asterisk; each must be
        ' refused with its own message, in that order.
        Dim texts As List(Of String) = Answered(DialogResult.OK, Sub() f.btnReg.PerformClick())
        f.txtReg.Text = "A'1*"
        texts.AddRange(Answered(DialogResult.OK, Sub() f.btnReg.PerformClick()))
        Assert.Equal({"授权码不能为空。请联系供应商获取正确的授权码！", "授权码不正确。请联系供应商获取正确的授权码！"}, texts.ToArray())
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(myreg)
        ' The key may be absent; if it exists, its TWO value must not hold the refused code.
        Assert.True(key Is Nothing OrElse CStr(key.GetValue("TWO")) <> "A'1*")
        f.Close()
    End Sub

    <Fact>
    Public Sub DictionaryCategoriesAreAddedSavedAndDeleted()
        Dim f As New FrmSJZD
        Shown(f)
        ' Add must leave the new row's 编码 cell current and in edit mode.
        f.tsbAdd.PerformClick()
        Assert.Equal("编码", f.dgvLB.CurrentCell.OwningColumn.Name)
        Assert.True(f.dgvLB.IsCurrentCellInEditMode)
        ' The code goes through EditingControl because the cell is being edited; 名称 is set
        ' straight on the cell.
        f.dgvLB.EditingControl.Text = "Z901"
        f.dgvLB.CurrentRow.Cells("名称").Value = "测试类别"
        Dim texts As List(Of String) = Answered(DialogResult.OK, Sub() f.tsbSave.PerformClick())
        ' Find looks the row up again each time it is called instead of keeping a row reference
        ' across saves.
        Dim Find As Func(Of DataGridViewRow) = Function() f.dgvLB.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("编码").Value) = "Z901")
        f.dgvLB.CurrentCell = Find().Cells("名称")
        f.dgvLB.CurrentCell.Value = "改名"
        texts.AddRange(Answered(DialogResult.OK, Sub() f.tsbSave.PerformClick()))
        Assert.Equal({"保存成功！", "保存成功！"}, texts.ToArray())
        Dim sql As String = "select 名称 from 字典类别表 where 编码='Z901'"
        Assert.Equal({"改名"}, SQLHelper.ExecuteDataTable(sql).Rows.Cast(Of DataRow).Select(Function(r) CStr(r!名称)).ToArray())
        f.dgvLB.CurrentCell = Find().Cells("名称")
        ' Answering No must keep the row; Yes must delete it from both the table and the grid.
        Answered(DialogResult.No, Sub() f.tsbDel.PerformClick())
        Assert.Equal(1, SQLHelper.ExecuteDataTable(sql).Rows.Count)
        Answered(DialogResult.Yes, Sub() f.tsbDel.PerformClick())
        Assert.Equal(0, SQLHelper.ExecuteDataTable(sql).Rows.Count)
        Assert.DoesNotContain("Z901", f.dgvLB.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("编码").Value)))
        ' A row added but never saved is deleted with Yes; Add afterwards must still open an edit
        ' cell.
        f.tsbAdd.PerformClick()
        f.dgvLB.EditingControl.Text = "Z902"
        Answered(DialogResult.Yes, Sub() f.tsbDel.PerformClick())
        f.tsbAdd.PerformClick()
        Assert.True(f.dgvLB.IsCurrentCellInEditMode)
        f.Close()
    End Sub

    <Fact>
    Public Sub LookupFiltersOnWhatIsTypedAndHandsBackTheChosenRow()
        ' strSource and strPY are shared fields, so they are set before the form is built and
        ' strPY is reset at the end to keep them out of other tests.
        FrmDY.strSource = Nothing
        ' strPY preloads the search, and every row shown at load must contain it in 名称.
        FrmDY.strPY = "张"
        Dim f As New FrmDY
        Shown(f)
        Assert.NotEmpty(f.dgvInfo.Rows)
        Assert.All(f.dgvInfo.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Contains("张", CStr(r.Cells("名称").Value)))
        ' % must be matched as a plain character: no row holds it, so the grid empties, and strPY
        ' must follow the typed text.
        f.txtPY.Text = "%"
        ' Raise calls the form's protected OnKeyUp, as a real key release on the form would.
        Raise(f, "OnKeyUp", New KeyEventArgs(Keys.D5))
        Assert.Empty(f.dgvInfo.Rows)
        Assert.Equal("%", FrmDY.strPY)
        f.txtPY.Text = "zs"
        Raise(f, "OnKeyUp", New KeyEventArgs(Keys.S))
        ' Enter hands back the current row: the form closes with OK and the shared dtXX holds just
        ' that row.
        f.dgvInfo.CurrentCell = f.dgvInfo.Rows(0).Cells(0)
        f.btnEnter.PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
        Assert.True(f.IsDisposed)
        Assert.Equal(1, FrmDY.dtXX.Rows.Count)
        ' The chosen row's 拼音 equals zs, so the second search matched on 拼音.
        Assert.Equal("zs", FrmDY.dtXX.Rows(0)!拼音)
        FrmDY.strPY = Nothing
    End Sub

    <Fact>
    Public Sub CustomQueryFiltersTheChosenColumn()
        ' The unfiltered row count is kept to compare with the result after the search is cleared.
        Dim f As New FrmZDY(New DataBase)
        Shown(f)
        Dim total As Integer = f.dgvInfo.Rows.Count
        f.cboZD.SelectedItem = "名称"
        f.txtNR.Text = "张"
        f.btnFind.PerformClick()
        Assert.NotEmpty(f.dgvInfo.Rows)
        Assert.All(f.dgvInfo.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Contains("张", CStr(r.Cells("名称").Value)))
        ' Brackets, % and a quote are special in LIKE patterns and SQL text; the test expects them
        ' matched literally, which finds no row.
        f.txtNR.Text = "[%'"
        f.btnFind.PerformClick()
        Assert.Empty(f.dgvInfo.Rows)
        ' An empty term must bring back every row.
        f.txtNR.Text = ""
        f.btnFind.PerformClick()
        Assert.Equal(total, f.dgvInfo.Rows.Count)
        f.Close()
    End Sub
End Class
