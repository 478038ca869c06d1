''' <summary>
''' Drives the stock forms for receipts, issues, cold storage and returns against the live database.
''' Each test seeds rows with reserved IDs or a time-based slip number, opens a form, sets its
''' controls or clicks its buttons, and then checks the form's grid and the tables. Seed begins with
''' Rows, so every seeding first deletes leftovers from an interrupted run. Tests end by running
''' Rows or their own delete, so they only stay independent while the reserved ranges 4901–4911,
''' 4921–4924 and 4931–4932 hold no other data.
''' </summary>
Public Class StockTests
    ''' <summary>
    ''' Deletes exactly the IDs that Seed inserts. 进库冷藏明细 is keyed by MXID, so its delete filters on
    ''' MXID instead of ID.
    ''' </summary>
    Private Const Rows As String = "delete from 入库表 where ID between 4901 and 4903; delete from 出库表 where ID between 4904 and 4906; " & _
        "delete from 冷库管理 where ID between 4907 and 4909; delete from 退库表 where ID=4910; delete from 进库冷藏 where ID=4911; delete from 进库冷藏明细 where MXID=4911; "
    ''' <summary>
    ''' Every seeded 名称, or 编码 for the cold-storage detail line, starts with D9 and names its table
    ''' and kind. For example, D9原料出 is an 出库表 row of 类型 原料. The D9毛坯出 row is expected on none of
    ''' the listed forms, so FrmYLCK must keep it out while showing D9原料出.
    ''' </summary>
    Private Const Seed As String = Rows & _
        "insert into 入库表 (ID,类型,日期,名称) values (4901,'原料','2024-02-01','D9原料入'); insert into 入库表 (ID,类型,日期,名称) values (4902,'半成品','2024-02-01','D9半成品入'); " & _
        "insert into 入库表 (ID,类型,日期,名称) values (4903,'产品','2024-02-01','D9产品入'); insert into 出库表 (ID,类型,日期,名称) values (4904,'原料','2024-02-01','D9原料出'); " & _
        "insert into 出库表 (ID,类型,日期,名称) values (4905,'半成品','2024-02-01','D9半成品出'); insert into 出库表 (ID,类型,日期,名称) values (4906,'毛坯','2024-02-01','D9毛坯出'); " & _
        "insert into 冷库管理 (ID,编码,名称,类型) values (4907,'D9','D9产品存',1); insert into 冷库管理 (ID,编码,名称,类型) values (4908,'D9','D9半成品存',2); " & _
        "insert into 冷库管理 (ID,编码,名称,类型,有效期) values (4909,'D9','D9原料存',3,'2025-01-01'); insert into 退库表 (ID,日期,名称) values (4910,'2024-02-01','D9退库'); " & _
        "insert into 进库冷藏 (ID,进库日期,人员) values (4911,'2024-02-01','张三'); insert into 进库冷藏明细 (MXID,ID,KCID,sl,编码,HGS) values (4911,4911,1,1,'D9冷藏',1)"

    ''' <summary>
    ''' Each case gives a form class name, the grid column to read, and the one D9 value that form
    ''' must list. Matching a one-element array means rows of other kinds in the same table must be
    ''' filtered out. FrmCPCX and FrmCPMX read 编码 because the seeded detail line has no 名称.
    ''' </summary>
    <Theory>
    <InlineData("FrmYLCK", "名称", "D9原料出"), InlineData("FrmYLCKCX", "名称", "D9原料出"), InlineData("FrmYLRKCX", "名称", "D9原料入")>
    <InlineData("FrmYLYXQ", "名称", "D9原料存"), InlineData("FrmBCPRK", "名称", "D9半成品入"), InlineData("FrmBCPRKCX", "名称", "D9半成品入")>
    <InlineData("FrmBCPCKCX", "名称", "D9半成品出"), InlineData("FrmBCPKC", "名称", "D9半成品存"), InlineData("FrmCPRK", "名称", "D9产品入")>
    <InlineData("FrmCPRKCX", "名称", "D9产品入"), InlineData("FrmCPKC", "名称", "D9产品存"), InlineData("FrmCPTK", "名称", "D9退库")>
    <InlineData("FrmCPTKCX", "名称", "D9退库"), InlineData("FrmCPCX", "编码", "D9冷藏"), InlineData("FrmCPMX", "编码", "D9冷藏")>
    Public Sub ListFormShowsTheRowsOfItsKind(ByVal form As String, ByVal col As String, ByVal mine As String)
        SQLHelper.ExecuteNonQuery(Seed)
        ' The form type is looked up by full name in the assembly that holds FrmCPKC. A misspelt
        ' case name gives Nothing, and CreateInstance then throws.
        Dim f As Form = CType(Activator.CreateInstance(GetType(FrmCPKC).Assembly.GetType("企业管理系统." & form)), Form)
        f.Show()
        Application.DoEvents()
        ' The grid is reached through reflection as a non-public instance property, because the
        ' form is known only by name here.
        Dim dgv As DataGridView = CType(f.GetType.GetProperty("dgvInfo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), DataGridView)
        Assert.Equal({mine}, Column(dgv, col).Where(Function(v) v.StartsWith("D9")).ToArray())
        f.Close()
        ' Runs only when the assertion passes. A failed case leaves its rows, and the next Seed
        ' deletes them.
        SQLHelper.ExecuteNonQuery(Rows)
    End Sub

    ''' <summary>Each row header's dark pixels right of the current-row arrow, as a string of # and . marks.</summary>
    Private Shared Function NumbersOnScreen(ByVal dgv As DataGridView) As String()
        Dim bmp As Drawing.Bitmap = OnScreen(dgv)
        ' Each row rectangle is trimmed by one pixel at top and bottom and read from 16 pixels
        ' right of its left edge across RowHeadersWidth minus 18 columns. For a 41-pixel header
        ' that is 23 pixels per scanline. Pixels with brightness below 0.5 become #, so rows
        ' showing different header text yield different strings.
        Return Enumerable.Range(0, dgv.Rows.Count).Select(Function(i) dgv.GetRowDisplayRectangle(i, False)).Select(Function(r) _
            String.Concat(From y In Enumerable.Range(r.Top + 1, r.Height - 2) From x In Enumerable.Range(r.Left + 16, dgv.RowHeadersWidth - 18) _
                          Select If(bmp.GetPixel(x, y).GetBrightness() < 0.5, "#", "."))).ToArray()
    End Function

    <Fact>
    Public Sub SemiFinishedReceiptSavesItsItemsRefusesAnEmptyOneAndNumbersItsRows()
        SQLHelper.ExecuteNonQuery(Seed)
        Dim f As New FrmBCPRK
        f.Show()
        Application.DoEvents()
        ' The warehouse, slip number and person are entered once. The saved rows later show that
        ' both items keep these header values.
        f.cboCK.SelectedItem = "原料库" : f.txtPZH.Text = "BR901" : f.txtRY.Text = "张三"
        f.txtBM.Text = "B1" : f.txtMC.Text = "半成品一" : f.txtSL.Text = "2"
        f.tsbSave.PerformClick()
        ' A successful save empties the item fields, ready for the next item.
        Assert.Equal("", f.txtBM.Text & f.txtMC.Text & f.txtSL.Text)
        ' txtMC is still empty from the previous save. A quantity of 0 must be refused with
        ' exactly one prompt answered OK, and nothing is saved.
        f.txtBM.Text = "B2" : f.txtSL.Text = "0"
        Assert.Equal(1, Answered(DialogResult.OK, Sub() f.tsbSave.PerformClick()).Count)
        f.txtSL.Text = "3"
        f.tsbSave.PerformClick()
        ' Ordering by ID returns the rows in save order. String.Join turns a missing 名称 into
        ' nothing between two bars, giving "B2||3".
        Dim dt As DataTable = SQLHelper.ExecuteDataTable("select 类型, 仓库, 人员, 编码, 名称, 数量 from 入库表 where 单号='BR901' order by ID")
        Assert.Equal({"半成品|原料库|张三|B1|半成品一|2", "半成品|原料库|张三|B2||3"}, dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
        Assert.Equal(2, Column(f.dgvInfo, "单号").Count(Function(v) v = "BR901"))
        ' Pumps messages again so the row headers are painted before the capture.
        Application.DoEvents()
        Dim n As Integer = f.dgvInfo.Rows.Count
        ' Headers with no dark pixels are dropped. If rows shared a number or had none, the count
        ' of distinct strings would fall below the row count.
        Assert.Equal(n, NumbersOnScreen(f.dgvInfo).Where(Function(h) h.Contains("#")).Distinct().Count())
        f.tsbClear.PerformClick()
        ' Clear also empties the header fields, not just the item fields.
        Assert.Equal("", f.cboCK.Text & f.txtPZH.Text & f.txtRY.Text & f.txtBM.Text)
        f.Close()
        ' The BR901 rows have form-assigned IDs outside the reserved ranges, so they are deleted
        ' by slip number.
        SQLHelper.ExecuteNonQuery(Rows & "delete from 入库表 where 单号='BR901'")
    End Sub

    ''' <summary>
    ''' Two 半成品 and two 原料 receipts, one of each on March 1 in 原料库 and one on May 1 in 成品库. This way
    ''' the number, date and warehouse filters each remove a different row.
    ''' </summary>
    Private Const Receipts As String = "insert into 入库表 (ID,类型,单号,日期,仓库) values (4921,'半成品','Q901','2024-03-01','原料库'); insert into 入库表 (ID,类型,单号,日期,仓库) values (4922,'半成品','Q902','2024-05-01','成品库'); " & _
        "insert into 入库表 (ID,类型,单号,日期,仓库) values (4923,'原料','Q903','2024-03-01','原料库'); insert into 入库表 (ID,类型,单号,日期,仓库) values (4924,'原料','Q904','2024-05-01','成品库')"

    <Fact>
    Public Sub SemiFinishedReceiptQueryFiltersByNumberOrDate()
        SQLHelper.ExecuteNonQuery(Receipts)
        Dim f As FrmBCPRKCX = Shown(New FrmBCPRKCX)
        ' Search by number is the starting mode, and the date pickers stay disabled until the date
        ' option is chosen.
        Assert.False(f.GroupBox1.Enabled)
        f.tbBegin.Text = "Q901"
        f.tsbBegin.PerformClick()
        ' No prefix filter is applied, so the grid must hold only Q901. The 原料 row Q903 is
        ' excluded by its type.
        Assert.Equal({"Q901"}, Column(f.dgvInfo, "单号"))
        f.rdbDate.Checked = True
        Assert.True(f.GroupBox1.Enabled)
        ' April 1 to May 1 keeps the May 半成品 receipt Q902 and drops the March one. The Q9 filter
        ' tolerates other data in that range.
        f.dtpBegin.Value = #4/1/2024# : f.dtpEnd.Value = #5/1/2024#
        f.tsbBegin.PerformClick()
        Assert.Equal({"Q902"}, Column(f.dgvInfo, "单号").Where(Function(v) v.StartsWith("Q9")).ToArray())
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 入库表 where ID between 4921 and 4924")
    End Sub

    <Fact>
    Public Sub RawReceiptQueryFiltersByNumberDateAndWarehouse()
        SQLHelper.ExecuteNonQuery(Receipts)
        Dim f As FrmYLRKCX = Shown(New FrmYLRKCX)
        f.tbBegin.Text = "Q90"
        f.tsbBegin.PerformClick()
        ' "Q90" matches both 原料 receipts, so the number search is a partial match. Q904, the later
        ' and higher-ID row, comes first.
        Assert.Equal({"Q904", "Q903"}, Column(f.dgvInfo, "单号"))
        f.cboCK.SelectedItem = "原料库"
        f.tsbBegin.PerformClick()
        ' Warehouse and number together leave only Q903.
        Assert.Equal({"Q903"}, Column(f.dgvInfo, "单号"))
        ' The warehouse is cleared so that the date search that follows is not also narrowed to
        ' 原料库.
        f.cboCK.Text = ""
        f.rdbDate.Checked = True
        f.dtpBegin.Value = #4/1/2024# : f.dtpEnd.Value = #5/1/2024#
        f.tsbBegin.PerformClick()
        Assert.Equal({"Q904"}, Column(f.dgvInfo, "单号").Where(Function(v) v.StartsWith("Q9")).ToArray())
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 入库表 where ID between 4921 and 4924")
    End Sub

    <Fact>
    Public Sub RawStockByExpiryShowsWhatExpiresByThePickedDay()
        ' Two raw items expiring on 2025-01-01 and 2025-03-01.
        SQLHelper.ExecuteNonQuery("insert into 冷库管理 (ID,编码,名称,类型,有效期) values (4931,'E1','效期一',3,'2025-01-01'); insert into 冷库管理 (ID,编码,名称,类型,有效期) values (4932,'E2','效期二',3,'2025-03-01')")
        Dim f As FrmYLYXQ = Shown(New FrmYLYXQ)
        ' Picking January 1, 2025 must list the item expiring that same day and not the March one.
        f.dtpDate.Value = #1/1/2025#
        f.tsbBegin.PerformClick()
        Assert.Equal({"效期一"}, Column(f.dgvInfo, "名称").Where(Function(v) v.StartsWith("效期")).ToArray())
        f.Close()
        SQLHelper.ExecuteNonQuery("delete from 冷库管理 where ID in (4931, 4932)")
    End Sub

    <Fact>
    Public Sub MpckAddsLinesToTheSlipAndItsQueryListsThem()
        ' The slip number is built from the time of day down to milliseconds, so each run writes
        ' fresh rows without needing a cleanup step.
        Dim dh As String = "MP" & Now.ToString("HHmmssfff")
        Dim f As New FrmMPCK
        f.Show()
        Application.DoEvents()
        ' The time is set to 14:30, yet the stored date is expected at 00:00, so only the date
        ' part is saved.
        f.dtpDate.Value = New Date(2024, 3, 5, 14, 30, 0)
        ' The 备注 text contains an apostrophe, and it must come back from the table unchanged.
        f.txtDJH.Text = dh : f.txtDDBH.Text = "DD001" : f.txtRY.Text = "张三" : f.txtGX.Text = "工序一" : f.txtBZ.Text = "b'1"
        f.txtCP.Text = "毛坯一" : f.txtSL.Text = "5"
        f.btnAdd.PerformClick()
        ' A fractional quantity is accepted for the second line.
        f.txtCP.Text = "毛坯二" : f.txtSL.Text = "2.5"
        f.btnAdd.PerformClick()
        Assert.Equal({"毛坯一", "毛坯二"}, Column(f.dgvInfo, "名称"))
        Assert.Equal("", f.txtCP.Text & f.txtSL.Text)
        Dim dt As DataTable = SQLHelper.ExecuteDataTable("select * from 出库表 where 单号=@dh order by ID", New SqlParameter("@dh", dh))
        ' Lines added to one slip get consecutive IDs.
        Assert.Equal(CInt(dt.Rows(0)("ID")) + 1, CInt(dt.Rows(1)("ID")))
        ' Only the first line is checked. 类型 is 毛坯 although no type was entered, and 数量 reads back
        ' as "5".
        Assert.Equal({"毛坯", "DD001", "张三", "工序一", "b'1", "5", "2024-03-05 00:00"}, {CStr(dt.Rows(0)("类型")), CStr(dt.Rows(0)("订单编号")), _
            CStr(dt.Rows(0)("人员")), CStr(dt.Rows(0)("工序")), CStr(dt.Rows(0)("备注")), CStr(dt.Rows(0)("数量")), CDate(dt.Rows(0)("日期")).ToString("yyyy-MM-dd HH:mm")})
        f.Close()
        Dim q As New FrmMPCKCX
        q.Show()
        Application.DoEvents()
        Assert.Equal(2, Column(q.dgvInfo, "单号").Count(Function(v) v = dh))
        ' Every row in the query grid must be of type 毛坯, not just the two lines added here.
        Assert.All(Column(q.dgvInfo, "类型"), Sub(v) Assert.Equal("毛坯", v))
        q.Close()
    End Sub

    <Fact>
    Public Sub MpckRefusesALineWithoutProductOrQuantity()
        ' The MQ prefix keeps refused lines apart from the MP slips of the add test.
        Dim dh As String = "MQ" & Now.ToString("HHmmssfff")
        Dim f As New FrmMPCK
        f.Show()
        Application.DoEvents()
        f.txtDJH.Text = dh
        ' Each pair leaves out one field: first a product without a quantity, then a quantity
        ' without a product.
        For Each entry As String() In {New String() {"毛坯一", ""}, New String() {"", "3"}}
            f.txtCP.Text = entry(0) : f.txtSL.Text = entry(1)
            Assert.True(Answered(DialogResult.OK, Sub() f.btnAdd.PerformClick()).Count = 1)
            ' A refused line keeps its product text, unlike an accepted line, which empties it.
            Assert.Equal(entry(0), f.txtCP.Text)
        Next
        ' Neither refused line may reach 出库表.
        Assert.Equal(0, SQLHelper.ExecuteDataTable("select * from 出库表 where 单号=@dh", New SqlParameter("@dh", dh)).Rows.Count)
        f.Close()
    End Sub
End Class
