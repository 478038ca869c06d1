' Manages orders through an order grid (dgvInfo) and a detail grid (dgvMX). Loading fills dt with
' approved orders and binds it to dgvInfo. The approve, view and cancel actions read the order
' number from column 1 of dt at the grid's current row index, act on that order, then reload dgvMX
' with its grouped detail lines. Each detail query sets dtmx and calls UpdateFormSJ, which writes
' dtmx's totals to the status labels. Tables live in a per-account database DB_ plus Login.HZDM,
' and unit names come from DB_ plus Login.zxdbm.
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

Public Class FrmXSDDGL
    Private DB As DataBase
    '查询dgvinfo源
    Private dv, dv2 As DataView
    Private dt As DataTable                '审核后显示处理后的数据源
    Private dtmx As DataTable                '明细源
    ''' <summary>
    ''' Set from the current row before each action, then passed to the detail queries.
    ''' </summary>
    Private DDH As String                      '临时定单号
#Region "全局过程"

#Region "查询操作"
    '查询define数据->dv
    Sub cx()
        ' dv is created in the form's Load handler, so this must not run before it; ljcxSJ filters
        ' the rows loaded here.
        dv.Table = DB.tableDDone(Login.HZDM)
    End Sub
    '查询审核后的数据->dt
    Sub cxSH()
        dt = DB.tableDDtwoComplete(Login.HZDM)
    End Sub
    '查询审核后明细表C
    Sub cxmx(ByVal DDH As String)
        ' Detail lines are summed per product code and type, so repeated lines show as one row.
        ' Inner joins then drop any line without a matching product or unit. pjdj is the average
        ' price, money over count: 100 over 4 gives 25.00, and a zero count gives 0 instead of a
        ' division error. Doubling single quotes keeps the order number inside its SQL string
        ' literal.
        dtmx = SQLHelper.ExecuteDataTable("SELECT P.[DDMXSNo],P.[DDMXPDM],P.[DDMXSType],P.[DDMXTotalCP],P.[DDMXTotalMoney],P1.[CPMC],P2.[DWMC],(case when DDMXTotalCP=0 then 0 else convert(decimal(18,2),DDMXTotalMoney/DDMXTotalCP) end) as pjdj FROM(SELECT [DDMXSNo],[DDMXPDM],[DDMXSType],sum([DDMXTotalCP])as DDMXTotalCP,sum([DDMXTotalMoney])as DDMXTotalMoney FROM[DB_" & Login.HZDM & "].[dbo].[tb_DDMX]where[DDMXSNo]='" & Replace(DDH, "'", "''") & "' group by [DDMXSNo],[DDMXPDM],[DDMXSType])as P,[DB_" & Login.HZDM & "].[dbo].[tb_ZLCP] as P1,[DB_" & Login.zxdbm & "].[dbo].tb_DWXX as P2 where P.[DDMXPDM]=P1.[CPDM] and P.[DDMXSType]=P2.[DWLXR]")
        dgvMX.DataSource = dtmx
        UpdateFormSJ()
    End Sub
    '查询未审核的明细表B
    Sub lxdmxb(ByVal DDH As String)
        ' Unlike the other two detail queries, this lists each line as stored, without grouping or
        ' an average price.
        dtmx = SQLHelper.ExecuteDataTable("SELECT P.[SDDMXNo],P.[SDDMXpno],P.[SDDMXstype],P.[SDDMXuprice],P.[SDDMXcpid],P.[SDDMXcubage],P.[SDDMXsumcubage],P.[SDDMXsumnbr],P.[SDDMXsumvalue],P1.[CPMC],P2.[DWMC] FROM [DB_" & Login.HZDM & "].[dbo].[tb_DCDDMX]as P,[DB_" & Login.HZDM & "].[dbo].[tb_ZLCP] as P1,[DB_" & Login.zxdbm & "].[dbo].tb_DWXX as P2 where P.[SDDMXNo]='" & Replace(DDH, "'", "''") & "' and P.[SDDMXpno]=P1.[CPDM] and P.[SDDMXstype]=P2.[DWLXR]") '明细表B
        dgvMX.DataSource = dtmx
        UpdateFormSJ()
    End Sub
    '查询审核后明细表D
    Sub lxdmxd(ByVal DDH As String)
        ' Approving, viewing details and cancelling all reload the detail grid through this query.
        ' It selects the approved lines' DCDDMX columns, the ones the derived table P has.
        dtmx = SQLHelper.ExecuteDataTable("SELECT P.[DCDDMXNo],P.[DCDDMXPDM],P.[DCDDMXSType],P.[DDMXTotalCP],P.[DDMXTotalMoney],P1.[CPMC],P2.[DWMC],(case when DDMXTotalCP=0 then 0 else convert(decimal(18,2),DDMXTotalMoney/DDMXTotalCP) end) as pjdj FROM(SELECT [DCDDMXNo],[DCDDMXPDM],[DCDDMXSType],sum([DCDDMXTotalCP])as DDMXTotalCP,sum([DCDDMXTotalMoney])as DDMXTotalMoney FROM[DB_" & Login.HZDM & "].[dbo].[tb_DCDDMX]where[DCDDMXNo]='" & Replace(DDH, "'", "''") & "' group by [DCDDMXNo],[DCDDMXPDM],[DCDDMXSType])as P,[DB_" & Login.HZDM & "].[dbo].[tb_ZLCP] as P1,[DB_" & Login.zxdbm & "].[dbo].tb_DWXX as P2 where P.[DCDDMXPDM]=P1.[CPDM] and P.[DCDDMXSType]=P2.[DWLXR]")
        dgvMX.DataSource = dtmx
        UpdateFormSJ()
    End Sub
#End Region

#Region "时间范围查询"

    Sub ljcxSJ(ByVal dtp1 As DateTimePicker, ByVal dtp2 As DateTimePicker)
        ' Keeps the rows whose DDRQ lies between the two pickers' text, inclusive at both ends.
        dv.RowFilter = "FORMAT(DDRQ,'d')>='" & dtp1.Text & "' and  FORMAT(DDRQ,'d')<='" & dtp2.Text & "'"
        dgvInfo.DataSource = dv
    End Sub

    Sub ljcxSJSH(ByVal dtp1 As DateTimePicker, ByVal dtp2 As DateTimePicker)
        ' Per-order totals from tb_DCDDMX joined to tb_DDB on the order number, kept when DDRQ
        ' lies within the picker range, inclusive.
        dgvInfo.DataSource = SQLHelper.ExecuteDataTable("SELECT * from( SELECT P.[DDRQ],P.[DDDM],P.[DDDQ],P.[DDSJ],sum(P.[SDDMXNo])as HS,sum(P.[DDMXCPShl])as siglesl,sum(P.[DDMXCPJe])as siglejine FROM [DB_" & Login.HZDM & "].[dbo].[tb_DCDDMX]as P,[DB_" & Login.HZDM & "].[dbo].[tb_DDB] as P1 where P1.[DDDM]=P.[SDDMXNo] group by P.[DDRQ],P.[DDDM],P.[DDDQ],P.[DDSJ])as P2 where P2.[DDRQ]>='" & dtp1.Text & "' and  P2.[DDRQ]<='" & dtp2.Text & "'")
    End Sub

    Sub ljcxSJCK(ByVal dtp1 As DateTimePicker, ByVal dtp2 As DateTimePicker)
        ' The same per-order totals as ljcxSJSH, taken from tb_DDMX instead of tb_DCDDMX.
        dgvInfo.DataSource = SQLHelper.ExecuteDataTable("SELECT * from( SELECT P.[DDRQ],P.[DDDM],P.[DDDQ],P.[DDSJ],sum(P.[DDMXSNo])as HS,sum(P.[DDMXTotalCP])as siglesl,sum(P.[DDMXTotalMoney])as siglejine FROM [DB_" & Login.HZDM & "].[dbo].[tb_DDMX]as P,[DB_" & Login.HZDM & "].[dbo].[tb_DDB] as P1 where P1.[DDDM]=P.[DDMXSNo] group by P.[DDRQ],P.[DDDM],P.[DDDQ],P.[DDSJ])as P2 where P2.[DDRQ]>='" & dtp1.Text & "' and  P2.[DDRQ]<='" & dtp2.Text & "'")
    End Sub
#End Region

    '根据定单单号查询
    Sub dhfw(ByVal DDH As String)
        ' Result goes into dt rather than straight to the grid, so later actions that index dt by
        ' grid row read this one order.
        dt = SQLHelper.ExecuteDataTable("SELECT * from( SELECT P.[DDRQ],P.[DDDM],P.[DDDQ],P.[DDSJ],sum(P.[DDMXSNo])as HS,sum(P.[DDMXTotalCP])as siglesl,sum(P.[DDMXTotalMoney])as siglejine FROM [DB_" & Login.HZDM & "].[dbo].[tb_DDMX]as P,[DB_" & Login.HZDM & "].[dbo].[tb_DDB] as P1 where P1.[DDDM]=P.[DDMXSNo] group by P.[DDRQ],P.[DDDM],P.[DDDQ],P.[DDSJ])as P2 where P2.[DDDM]='" & Replace(DDH, "'", "''") & "'")
        dgvInfo.DataSource = dt
    End Sub


#End Region

    '载入窗体事件
    Private Sub FrmXSDDGL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Views and the data layer must exist before any query method runs.
        dv = New DataView
        dv2 = New DataView
        DB = New DataBase

        ' The date group stays off until rdbDate is checked; see SetDateEnabled.
        GroupBox1.Enabled = False '灰上时间
        ' Default range runs from one year back to tomorrow.
        dtpBegin.Text = Now.AddYears(-1)
        dtpEnd.Text = Now.AddDays(1)

        cxSH()
        dgvInfo.DataSource = dt
    End Sub

    '行号图标,自定义的方法已放在module1
    Private Sub dgvMX_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvMX.RowPostPaint
        Module1.dgvNo(dgvMX, e)
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Module1.dgvNo(dgvInfo, e)
    End Sub

    '关闭窗体
    Private Sub tsmClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click, tsmClose.Click
        Me.Close()
    End Sub
    '审核定单
    Private Sub tsmDDSH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSHDD.Click, tsmDDSH.Click
        Dim Result As MsgBoxResult
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        Result = MsgBox("您确定要审核所选的定单吗？", MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, Text)
        If Result = MsgBoxResult.Yes Then
            ' Column 1 of dt, taken at the grid row's position, is the order number passed to
            ' every later step.
            DDH = dt.Rows(dgvInfo.CurrentRow.Index).Item(1)

            Dim tools As New SQLInfo
            tools.HZdm = Login.HZDM
            tools.Zxdm = Login.zxdbm

            ' Both codes travel in the SQLInfo object alongside the order number.
            DB.DbDowith(tools, DDH)

            DDH = dt.Rows(dgvInfo.CurrentRow.Index).Item(1)

            '加载明细表
            lxdmxd(DDH)
            MsgBox("定单审核成功！", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, Text)
        End If
    End Sub
    '查询定单信息
    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        DDH = dt.Rows(dgvInfo.CurrentRow.Index).Item(1)
        lxdmxd(DDH)
        UpdateFormSJ()
    End Sub
    '定单取消
    Private Sub tsmBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        DDH = dt.Rows(dgvInfo.CurrentRow.Index).Item(1)
        ' The numeric 0 is concatenated between quotes, so the state is written as the string '0'.
        SQLHelper.ExecuteNonQuery("UPDATE [DB_" & Login.HZDM & "].[dbo].[tb_DCDDOC] SET [DCDDMXState]='" & 0 & "' WHERE [DCDDMXNo]='" & Replace(DDH, "'", "''") & "' ") '修改D表信息
        lxdmxd(DDH)
        UpdateFormSJ()
    End Sub

    '窗口查询
    Private Sub rdbID_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbID.CheckedChanged
        SetDateEnabled()
    End Sub

    Private Sub rdbDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbDate.CheckedChanged
        SetDateEnabled()
    End Sub

    Private Sub SetDateEnabled()
        ' Date controls are usable only while the date option is chosen; both radio handlers call
        ' this because each fires when the pair toggles.
        If rdbDate.Checked = True Then
            GroupBox1.Enabled = True
        Else
            GroupBox1.Enabled = False
        End If
    End Sub

    Private Sub dgvInfo_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellClick
        ' Any cell click goes through the approval prompt, exactly as the menu items do.
        tsmDDSH_Click(Nothing, Nothing)
    End Sub

    Private Sub tsmCKMX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCKMX.Click
        tsbBegin_Click(Nothing, Nothing)
    End Sub

    Private Sub tsmBD_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmBD.Click
        ' tsmBD_Click has no Handles clause, so this handler is its only entry point.
        tsmBD_Click(Nothing, Nothing)
    End Sub

    Private Sub UpdateFormSJ()
        ' Compute yields DBNull when dtmx has no rows, and that case is shown as 0. For example,
        ' lines of 3 and 5 items show 数量：8, and the amount is always printed with two decimals.
        Dim sl As Object = dtmx.Compute("sum(DDMXTotalCP)", ""), je As Object = dtmx.Compute("sum(DDMXTotalMoney)", "")
        tslSL.Text = "数量：" & IIf(IsDBNull(sl), 0, sl)
        tslJE.Text = "金额：" & Format(IIf(IsDBNull(je), 0, je), "0.00")
    End Sub
End Class
