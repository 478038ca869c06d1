''' <summary>
''' Shows cold-storage intake records and prints them. On load it reads the server date and creates
''' empty tables shaped like 进库冷藏 and 进库冷藏明细. It also loads the type-1 rows of 冷库管理 and binds each
''' grid. The 检索冷藏 rows are loaded once into the view dv, and Query narrows them with a RowFilter.
''' Printing rebuilds header and detail tables from the rows dv still shows and hands them to
''' OpenPrintView. The toolbar flags (tsbtClear, tsbtSave, tsbtEdit, tsbtDel) are set first and then
''' pushed to the controls by SetToolbar. Load must run before Query, printing or clearing, because
''' it creates db, dv and the tables.
''' </summary>
Public Class FrmJJLR

    Public Shared dtPrint As New DataTable
    Dim db As DataBase
    Dim dv, dvRY, dvMX, dvLB, dvCPCC As DataView
    Dim dtRY, dtMX, dtYY As DataTable
    Dim strWhereRY, strWhereMX, strWhereCP, strWhereLB, strWhereCPCC As String
    Dim strSaveRY, strSaveBM, strSaveDJ As String

    Private Sub FrmJJLR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        db = New DataBase
        Dim sql As String
        Dim dt As DataTable

        ' The server clock, read only here, sets the upper end of every Query range, so rows dated
        ' after the form opened stay outside the filter.
        sql = "SELECT getdate()"
        dt = db.GetDataTable(sql)
        TopRQ = dt.Rows(0).Item(0)


        strWhereRY = ""
        strWhereMX = ""
        strWhereCP = ""
        ' The trailing space lets ORDER BY be appended straight after the fragment.
        strWhereLB = "AND 类型=1 "
        strWhereCPCC = ""
        ' WHERE 1=2 returns no rows, giving empty tables that carry the header and detail columns
        ' for the grids to bind to.
        sql = "SELECT * FROM 进库冷藏 WHERE 1=2"
        dtRY = db.GetDataTable(sql)
        sql = "SELECT * FROM 进库冷藏明细 WHERE 1=2"
        dtMX = db.GetDataTable(sql)
        sql = "SELECT * FROM 冷库管理 WHERE 1=1 " & strWhereLB & "ORDER BY 编码 asc"
        dtYY = db.GetDataTable(sql)

        dgvMX.DataSource = dtMX
        dgvMX.AutoGenerateColumns = False
        dgvMX.ReadOnly = True


        dgvRY.AutoGenerateColumns = False
        dgvRY.ReadOnly = True
        dvRY = New DataView(dtRY)
        dvRY.Sort = "ID desc"
        dgvRY.DataSource = dvRY

        dgvCP.AutoGenerateColumns = False
        dgvCP.ReadOnly = True
        ' These views have no table yet, so dgvCP and dgvCPCC show nothing until one is assigned.
        dvMX = New DataView
        dgvCP.DataSource = dvMX

        dgvCPCC.AutoGenerateColumns = False
        dvCPCC = New DataView
        dgvCPCC.DataSource = dvCPCC

        dgvYY.DataSource = dtYY
        dgvYY.AutoGenerateColumns = False
        dgvYY.ReadOnly = True

        ' All 检索冷藏 rows are fetched once; later filtering works on this copy without querying
        ' again.
        dv = New DataView(db.GetDataTable("SELECT * FROM 检索冷藏"))
        dv.Sort = "进库日期 desc"
        dgvInfo.DataSource = dv
        dgvInfo.AutoGenerateColumns = False
        dgvInfo.ReadOnly = True

        ' With Clear on and the rest off, SetToolbar disables Save, Edit, Print and Delete, locks
        ' the date picker, and makes txtRY and txtCP read-only.
        tsbtClear = True
        tsbtSave = False
        tsbtEdit = False
        tsbtDel = False

        txtRY.BackColor = Color.White
        txtCP.BackColor = Color.White
        txtBM.BackColor = Color.White
        txtDJ.BackColor = Color.White
        txtSL.BackColor = Color.White
        txtMX.BackColor = Color.White
        txtZL.BackColor = Color.White
        txtBHGS.BackColor = Color.White

        Call SetToolbar(Me.ToolStrip1, dtpDate, txtRY, txtCP)

        Call Query()
        Call SetDgv(dgvInfo)

    End Sub

    Private Sub Query()
        Dim filter As String

        ' Both ends are cut to the day and both are included (a RowFilter has no BETWEEN). The range
        ' runs from the picker date to the server date read at load.
        filter = "进库日期 >= '" & Format(dtpDate.Value, "yyyy-MM-dd") & "' and 进库日期 <= '" & Format(TopRQ, "yyyy-MM-dd") & "'"

        ' Each strWhere field is a RowFilter fragment joined with "and". All are empty after load,
        ' so only the date range applies at first.
        If strWhereRY <> "" Then filter = filter & " and " & strWhereRY
        If strWhereMX <> "" Then filter = filter & " and " & strWhereMX
        If strWhereCP <> "" Then filter = filter & " and " & strWhereCP

        dv.RowFilter = filter
        ' Sorting by ID and then 明细ID keeps each header's detail rows next to each other, which
        ' CreatDataTable's skip of repeated IDs depends on.
        dv.Sort = "ID DESC,明细ID ASC"
    End Sub

    Private Sub CreatDataTable()   '创建datatable


        Dim dataR, dataM, dtC As DataTable
        Dim dataV, dataC As DataView

        ' Only the columns are wanted here; dataV exposes the header rows added below to the
        ' report.
        dataR = db.GetDataTable("SELECT * FROM 进库冷藏 WHERE 1=2")
        dataM = db.GetDataTable("SELECT * FROM 进库冷藏明细 WHERE 1=2")

        dataV = New DataView
        dataV.Table = dataR
        dataC = New DataView
        dataC.Table = dataM

        Dim ryfor As Integer

        ' Copies one header row for each ID left visible by the current filter, in the view's
        ' order; dv has a row per detail line, sorted by ID, so a repeated ID is skipped.
        For ryfor = 0 To dv.Count - 1  '循环行
            ' For visible IDs 7, 7, 5 the second row is skipped, so headers 7 and 5 are copied.
            If ryfor > 0 AndAlso dv.Item(ryfor).Item("ID").Equals(dv.Item(ryfor - 1).Item("ID")) Then Continue For

            Dim drR As DataRow

            drR = dataR.NewRow
            drR("ID") = dv.Item(ryfor).Item("ID")
            drR("进库日期") = dv.Item(ryfor).Item("进库日期")

            drR("人员") = dv.Item(ryfor).Item("人员")
            dataR.Rows.Add(drR)

            ' The inner join with 冷库管理 on KCID drops any detail line whose KCID has no match
            ' there, so such a line is not printed.
            dtC = db.GetDataTable("select a.lb 产品类别,a.KCID,a.MXID,a.sl 数量,a.ZL 重量,a.QSRQ 保质期,a.编码,c.编码 产品编码,a.HGS 合格数 from 进库冷藏明细 as a,进库冷藏 as b,冷库管理 as c where a.ID=b.ID and a.KCID=c.ID and b.ID='" & dv.Item(ryfor).Item("ID") & "' ")
            dataC.Table = dtC
            dataC.Sort = "MXID asc"
            ' Each header's detail lines are copied, in MXID order, into dataM, which takes its
            ' columns from the first detail query.
            If ryfor = 0 Then dataM = dtC.Clone
            For j As Integer = 0 To dataC.Count - 1
                Dim drC As DataRow
                drC = dataM.NewRow


                ' Only these five columns are filled; the other columns of the detail query stay
                ' empty in the printed rows.
                drC("产品编码") = dataC(j).Item("产品编码")
                drC("保质期") = dataC(j).Item("保质期")
                drC("重量") = dataC(j).Item("重量")
                drC("数量") = dataC(j).Item("数量")
                drC("编码") = dataC(j).Item("编码")


                dataM.Rows.Add(drC)
            Next
        Next

        ' When dv has no rows the loop never runs, and dataM is still the empty 进库冷藏明细 table.
        OpenPrintView(dataV, "进库冷藏.rdlc", "PrintView", dataM)

    End Sub

    Private Sub SetToolbar(ByVal toolstrip As ToolStrip, ByVal datetimepicker As DateTimePicker, ByVal textbox1 As TextBox, ByVal textbox2 As TextBox)

        ' Print is enabled together with Edit, so it can be used only after EditInfo has set
        ' tsbtEdit.
        tsbSave.Enabled = tsbtSave
        tsbEdit.Enabled = tsbtEdit
        tsbPrint.Enabled = tsbtEdit
        tsbDel.Enabled = tsbtDel

        datetimepicker.Enabled = Not (tsbtClear)
        textbox1.ReadOnly = tsbtClear
        textbox2.ReadOnly = tsbtClear

    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        Call PrintInfo()
    End Sub

    Private Sub PrintInfo()                                      '打印
        Call CreatDataTable()
    End Sub

    Private Sub ClearInfo()  '清屏
        ' This applies the flags as they stand now; callers that change them call SetToolbar again
        ' afterwards.
        Call SetToolbar(Me.ToolStrip1, dtpDate, txtRY, txtCP)
        lblID.Text = "ID"
        dtYY.Clear()
        ' Resetting the picker does not rerun Query, so the dgvInfo filter keeps its old range.
        dtpDate.Value = Now
        dgvRY.Visible = False
        dgvCP.Visible = False
        dvRY.RowFilter = ""

        dtRY.Clear()
        dtMX.Clear()
        dvCPCC.RowFilter = ""
        txtRY.Text = ""
        txtCP.Text = ""
        txtMX.Text = ""
        txtBM.Text = ""
        txtSL.Text = ""
        txtBHGS.Text = ""
        txtBHGYY.Text = ""
        txtZL.Text = ""
        cboLB.SelectedIndex = -1
        txtDJ.Text = ""
        txtBZ.Text = ""

        txtDDBH.Text = ""
        txtBZ.Text = ""
        txtRY.Focus()
    End Sub

    Private Sub tsbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Close()
    End Sub

    Private Sub dgvRY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvRY.Leave
        dgvRY.Visible = False
    End Sub

    Private Sub dgvCP_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCP.Leave
        dgvCP.Visible = False
    End Sub

    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        ' A double-click takes the same path as the Edit button.
        tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub EditInfo()
        ' With no rows the form is only cleared and the flags are left unchanged.
        If dgvInfo.Rows.Count = 0 Then
            Call ClearInfo()
            Exit Sub
        End If

        ClearInfo()
        ' Turning Edit on after the clear enables the Edit and Print buttons; Clear stays on, so
        ' the date picker stays locked.
        tsbtSave = False
        tsbtEdit = True
        Call SetToolbar(Me.ToolStrip1, dtpDate, txtRY, txtCP)

    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub

    Private Sub dgvYY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvYY.Leave
        dgvYY.Visible = False
    End Sub

    Private Sub dgvMX_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvMX.Leave
        dgvMX.Visible = False
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        Call EditInfo()
    End Sub
End Class
