''' <summary>
''' Exercises the piece-work, wage, project and attendance forms against the database, taking
''' "today" from the server's clock through DataBase so the dates line up with what the forms treat
''' as the current day. Piece records come from AddPiece with IDs of 9500 and up, and DropPieces in
''' Finally blocks removes them even when an assertion fails. Other tables use ID 9541 or 9551–9552
''' and are cleaned up the same way. Several tests construct a form only to reach a grid, then show
''' the owning form through FindForm before reading the grid, and close it afterwards.
''' </summary>
Public Class WageTests
    ''' <summary>A piece-work record (进库冷藏 + one line in 进库冷藏明细), both keyed id.</summary>
    Private Shared Sub AddPiece(ByVal id As Integer, ByVal day As Date, ByVal ry As String)
        SQLHelper.ExecuteNonQuery("insert into 进库冷藏 (ID, 进库日期, 人员) values (@id, @d, @ry)", New SqlParameter("@id", id), New SqlParameter("@d", day), New SqlParameter("@ry", ry))
        ' The detail line uses id as both MXID and header ID, with 编码 "B" plus id (for example
        ' B9501), sl 5 and HGS 4. The staff query later reads these back as 5 and 4.
        SQLHelper.ExecuteNonQuery("insert into 进库冷藏明细 (MXID, ID, KCID, lb, sl, ZL, 编码, HGS) values (@id, @id, 1, '成品', 5, 1.5, @bm, 4)", New SqlParameter("@id", id), New SqlParameter("@bm", "B" & id))
    End Sub

    Private Shared Sub DropPieces()
        ' The range delete also removes extra detail lines that tests insert directly, such as
        ' MXID 9505.
        SQLHelper.ExecuteNonQuery("delete from 进库冷藏 where ID >= 9500; delete from 进库冷藏明细 where MXID >= 9500")
    End Sub

    Private Shared Function Today() As Date
        Return New DataBase().ServerTime.Date
    End Function

    <Fact>
    Public Sub JJLRWithoutRowsListsNothingInTheClearedState()
        Dim f As FrmJJLR = Shown(New FrmJJLR)
        Assert.Equal(0, f.dgvInfo.Rows.Count)
        ' With an empty list, edit, print, save and delete all start disabled.
        Assert.False(f.tsbEdit.Enabled Or f.tsbPrint.Enabled Or f.tsbSave.Enabled Or f.tsbDel.Enabled)
        Assert.True(f.txtRY.ReadOnly)
        f.Close()
    End Sub

    <Fact>
    Public Sub JJLRListsThePickerDayToTheServerDayNewestFirstAndPrintsEachRecordOnce()
        Dim d As Date = Today()
        ' Two records today, one yesterday and one tomorrow. Only today's IDs are expected, so the
        ' default range excludes both the earlier and the later day.
        AddPiece(9501, d, "张三") : AddPiece(9502, d, "李四") : AddPiece(9503, d.AddDays(-1), "张三") : AddPiece(9504, d.AddDays(1), "张三")
        ' A second detail line under header 9501, so 9501 fills two grid rows.
        SQLHelper.ExecuteNonQuery("insert into 进库冷藏明细 (MXID, ID, KCID, lb, sl, ZL, 编码, HGS) values (9505, 9501, 1, '成品', 3, 1, 'B9505', 3)")
        Try
            ' Open previews are counted before showing the form, to check that loading it opens
            ' none.
            Dim previews As Integer = Application.OpenForms.Cast(Of Form).Count(Function(x) x.Text = "打印预览")
            Dim f As FrmJJLR = Shown(New FrmJJLR)
            Assert.Equal(previews, Application.OpenForms.Cast(Of Form).Count(Function(x) x.Text = "打印预览"))
            ' 9501 and 9502 share a date, and 9502 comes first, so ties are listed by higher ID
            ' first.
            Assert.Equal({"9502", "9501", "9501"}, Column(f.dgvInfo, "ID"))
            Assert.Equal({"李四", "张三", "张三"}, Column(f.dgvInfo, "人员"))
            ' The protected double-click handler is called for row 0. Printing then lists each
            ' record once, while the detail preview keeps all three lines.
            Raise(f.dgvInfo, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0))
            f.tsbPrint.PerformClick()
            Assert.Equal({"9502", "9501"}, Column(PreviewGrid("PrintView"), "ID"))
            Dim pd As DataGridView = PreviewGrid("PrintDetail")
            Assert.Equal({"B9502", "B9501", "B9505"}, Column(pd, "编码"))
            ' All three lines carry KCID 1 and must show product code CP001.
            Assert.Equal({"CP001", "CP001", "CP001"}, Column(pd, "产品编码"))
            Preview().Close()
            f.Close()
        Finally
            DropPieces()
        End Try
    End Sub

    <Fact>
    Public Sub JJLREditClearsTheFieldsAndEnablesEditAndPrintNotSave()
        AddPiece(9511, Today(), "张三")
        Try
            Dim f As FrmJJLR = Shown(New FrmJJLR)
            Assert.False(f.tsbEdit.Enabled)
            Assert.True(f.txtRY.ReadOnly)
            Assert.True(f.txtCP.ReadOnly)
            ' The fields and lblID are filled so the double-click can be seen resetting them;
            ' lblID goes back to the text "ID".
            f.txtRY.Text = "张三" : f.txtBM.Text = "B1" : f.lblID.Text = "9511"
            Raise(f.dgvInfo, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0))
            Assert.Equal("", f.txtRY.Text & f.txtBM.Text)
            Assert.Equal("ID", f.lblID.Text)
            Assert.True(f.tsbEdit.Enabled)
            Assert.True(f.tsbPrint.Enabled)
            Assert.False(f.tsbSave.Enabled)
            Assert.False(f.tsbDel.Enabled)
            f.tsbPrint.PerformClick()
            Assert.Equal({"9511"}, Column(PreviewGrid("PrintView"), "ID"))
            Preview().Close()
            f.txtBZ.Text = "备注"
            ' Edit empties 备注.
            f.tsbEdit.PerformClick()
            Assert.Equal("", f.txtBZ.Text)
            ' Close disposes the form rather than hiding it.
            f.tsbClose.PerformClick()
            Assert.True(f.IsDisposed)
        Finally
            DropPieces()
        End Try
    End Sub

    <Fact>
    Public Sub JSCXShowsTheDayRangeOfEveryStaffInItsBoundColumns()
        Dim d As Date = Today()
        AddPiece(9521, d, "张三") : AddPiece(9522, d, "李四") : AddPiece(9523, d.AddDays(-1), "张三")
        Try
            Dim f As FrmJSCX = Shown(New FrmJSCX)
            ' The grid's columns are bound to these fields in this order.
            Assert.Equal({"进库日期", "人员", "编码", "sl", "HGS"}, f.dgvInfo.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.DataPropertyName).ToArray())
            Dim mine = f.dgvInfo.Rows.Cast(Of DataGridViewRow).Where(Function(r) Convert.ToString(r.Cells("编码").Value).StartsWith("B95")).ToArray()
            ' Rows are filtered by the B95 prefix and sorted because the grid order is not
            ' asserted. Yesterday's B9523 is missing from the default range.
            Assert.Equal({"B9521|张三|5|4", "B9522|李四|5|4"}, mine.Select(Function(r) String.Join("|", r.Cells("编码").Value, r.Cells("人员").Value, r.Cells("sl").Value, r.Cells("HGS").Value)).OrderBy(Function(x) x).ToArray())
            ' Moving the start back one day and searching brings in B9523.
            f.dtpBegin.Value = d.AddDays(-1)
            f.btnFind.PerformClick()
            Assert.Contains("B9523", Column(f.dgvInfo, "编码"))
            f.btnQuit.PerformClick()
            Assert.True(f.IsDisposed)
        Finally
            DropPieces()
        End Try
    End Sub

    <Fact>
    Public Sub PieceWorkListsShowEveryRecordOfTheView()
        ' A record 40 days old must still appear, so these lists open without a date window.
        AddPiece(9531, Today().AddDays(-40), "王五")
        Try
            ' Each form is constructed only for its grid, and FindForm returns that form so it can
            ' be shown. The form's title serves as the assertion message.
            For Each dgv As DataGridView In {New FrmKJLR().dgvInfo, New FrmLRCX().dgvInfo, New FrmJJGZ().dgvInfo, New FrmRBB().dgvInfo, New FrmGXRBB().dgvInfo, New FrmNYTJB().dgvInfo, New FrmBHGCX().dgvInfo}
                Dim f As Form = Shown(dgv.FindForm())
                Assert.True(dgv.ReadOnly, f.Text)
                Assert.Contains("B9531", Column(dgv, "编码"))
                f.Close()
            Next
        Finally
            DropPieces()
        End Try
    End Sub

    <Fact>
    Public Sub WageProjectAndAttendanceListsShowTheirTables()
        Dim d As Date = Today()
        ' Each table gets one row with ID 9541 dated today by the server. The two attendance
        ' tables store W9541 in 人员, so the same marker can be found in that column.
        Dim sqls() As String = {"insert into 计时工资表 (ID, 日期, 人员, 编码, 小时, 单价) values (9541, @d, '张三', 'W9541', 8, 12.5)",
            "insert into 其他工资表 (ID, 日期, 人员, 编码, 项目, 金额) values (9541, @d, '张三', 'W9541', '补贴', 50)",
            "insert into 项目表 (ID, 日期, 编码, 项目名称, 订单编号) values (9541, @d, 'W9541', '项目一', 'DD001')",
            "insert into 员工考勤汇总表 (ID, 人员, 日期, 工作模式) values (9541, 'W9541', @d, '白班')",
            "insert into 出勤明细表 (ID, 人员, 日期, 工作模式) values (9541, 'W9541', @d, '夜班')"}
        For Each s As String In sqls
            SQLHelper.ExecuteNonQuery(s, New SqlParameter("@d", d))
        Next
        Try
            ' Maps each form's grid to the column that holds W9541.
            Dim cases As New Dictionary(Of DataGridView, String) From {{New FrmJSLR().dgvInfo, "编码"}, {New FrmQTGZ().dgvInfo, "编码"}, {New FrmXMCX().dgvInfo, "编码"}, {New FrmXMHS().dgvInfo, "编码"}, {New FrmGRHZ().dgvInfo, "人员"}, {New FrmGRMX().dgvInfo, "人员"}}
            For Each c In cases
                Dim f As Form = Shown(c.Key.FindForm())
                Assert.Contains("W9541", Column(c.Key, c.Value))
                f.Close()
            Next
        Finally
            For Each t As String In {"计时工资表", "其他工资表", "项目表", "员工考勤汇总表", "出勤明细表"}
                SQLHelper.ExecuteNonQuery("delete from " & t & " where ID = 9541")
            Next
        End Try
    End Sub

    <Fact>
    Public Sub ProjectQueryFiltersPrintsCopiesAndDeletes()
        ' The inserts have no column list and depend on 项目表 holding ID, 日期, 编码, 项目名称 and 订单编号 in
        ' that order.
        SQLHelper.ExecuteNonQuery("insert into 项目表 values (9551, '2024-03-01', 'X9551', '项目甲', 'DD001'); insert into 项目表 values (9552, '2024-05-01', 'X9552', '项目乙', 'DD001')")
        Try
            Dim f As FrmXMCX = Shown(New FrmXMCX)
            ' April 1 to May 1 keeps X9552 (May 1) and drops X9551 (March 1).
            f.dtpBegin.Value = #4/1/2024# : f.dtpEnd.Value = #5/1/2024#
            f.btnFind.PerformClick()
            Assert.Equal({"X9552"}, Column(f.dgvInfo, "编码").Where(Function(v) v.StartsWith("X95")).ToArray())
            f.btnPrint.PerformClick()
            ' The print preview must list the same codes, in the same order, as the grid.
            Assert.Equal(Column(f.dgvInfo, "编码"), Column(PreviewGrid("PrintView"), "编码"))
            Preview().Close()
            ' The current cell is moved to the X9552 row so that copy and delete act on it.
            f.dgvInfo.CurrentCell = f.dgvInfo.Rows(Array.IndexOf(Column(f.dgvInfo, "编码"), "X9552")).Cells("编码")
            f.btnCopy.PerformClick()
            Assert.Contains("项目乙", Clipboard.GetText())
            ' Answering No to the one prompt keeps the row. Answering Yes afterwards removes it
            ' from both the grid and 项目表.
            Assert.Equal(1, Answered(DialogResult.No, Sub() f.btnDel.PerformClick()).Count)
            Assert.Contains("X9552", Column(f.dgvInfo, "编码"))
            Answered(DialogResult.Yes, Sub() f.btnDel.PerformClick())
            Assert.Empty(Column(f.dgvInfo, "编码").Where(Function(v) v.StartsWith("X95")))
            Assert.Empty(SQLHelper.ExecuteDataTable("select * from 项目表 where ID=9552").Rows)
            f.Close()
        Finally
            SQLHelper.ExecuteNonQuery("delete from 项目表 where ID in (9551, 9552)")
        End Try
    End Sub

    <Fact>
    Public Sub PopupGridsHideOnTheirWiredEvents()
        Dim j As FrmJJLR = Shown(New FrmJJLR)
        ' Each popup grid on the piece-entry form must hide when focus leaves it.
        For Each g As DataGridView In {j.dgvRY, j.dgvCP, j.dgvYY, j.dgvMX}
            g.Visible = True
            Raise(g, "OnLeave", EventArgs.Empty)
            Assert.False(g.Visible)
        Next
        j.Close()
        Dim k As FrmKJLR = Shown(New FrmKJLR)
        k.cboRY_C.Visible = True
        ' Scrolling the product popup also hides the staff combo box.
        Raise(k.dgvCP, "OnScroll", New ScrollEventArgs(ScrollEventType.SmallIncrement, 1))
        Assert.False(k.cboRY_C.Visible)
        k.dgvCP.Visible = True
        Raise(k.dgvCP, "OnLostFocus", EventArgs.Empty)
        Assert.False(k.dgvCP.Visible)
        k.Close()
        Dim x As FrmGXRBB = Shown(New FrmGXRBB)
        x.dgvCP.Visible = True
        ' A column and a row are added so that cell (0, 0) exists for the click.
        x.dgvCP.Columns.Add("编码", "编码") : x.dgvCP.Rows.Add("CP001")
        Raise(x.dgvCP, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
        Assert.False(x.dgvCP.Visible)
        x.btnQuit.PerformClick()
        Assert.True(x.IsDisposed)
        Dim q As FrmQTGZ = Shown(New FrmQTGZ)
        q.dgvRY.Visible = True
        Raise(q.dgvRY, "OnLeave", EventArgs.Empty)
        Assert.False(q.dgvRY.Visible)
        q.Close()
        ' These popups must stay visible when they get focus and hide when they lose it.
        For Each g As DataGridView In {New FrmJSLR().dgvRY, New FrmLRCX().dgvCP, New FrmJSCX().dgvRY}
            Dim f As Form = Shown(g.FindForm())
            g.Visible = True
            Raise(g, "OnGotFocus", EventArgs.Empty)
            Assert.True(g.Visible)
            Raise(g, "OnLostFocus", EventArgs.Empty)
            Assert.False(g.Visible)
            f.Close()
        Next
    End Sub
End Class
