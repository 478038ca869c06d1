' Searches the 检索冷藏 data joined through 员工信息表 on 人员 to 部门表, which adds the department 名称 as 车间.
' Rows are filtered by 进库日期 range, category and, when chkCJ is checked, 车间. Load fills the
' category combo from distinct lb values and runs the first search. CopyBs walks the rows of the
' last search.
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

Public Class FrmYBB
    Private DB As DataBase
    Private dv As DataView
    Private ds As DataTable
    Private dv2 As DataView '对cbo

    '公共过程
#Region "全局过程"

    '生成导入语句
    Sub ddrysql(ByVal colmc As String, ByVal updatecolVal As String, ByVal oritbm As String, ByVal newtbm As String, ByVal cz As String)
        ' updatecolVal is selected under the alias colmc, and cz is appended verbatim after the
        ' source table, so it carries any WHERE clause.
        SQLHelper.ExecuteNonQuery("insert into [" & newtbm & "] (" & colmc & ") select  " & updatecolVal & " as  " & colmc & " from  [" & oritbm & "]  " & cz & "")
    End Sub

    '复制移动
    Sub CopyBs(ByVal name As String, ByVal COL As String, ByVal col2 As String)
        Dim SQLSb As New System.Text.StringBuilder
        Dim tools As New SQLInfo
        With SQLSb
            tools.HZdm = "" & Login.HZDM & ""
            tools.Zxdm = "" & Login.zxdbm & ""
            ' ds is filled by cxdg, so a search must run first. DbDowith is called once per row,
            ' keyed by that row's col2 value.
            For Each dr As DataRow In ds.Rows
                DB.DbDowith(tools, "" & dr.Item(col2) & "")
            Next
            MsgBox("数据移动成功！")
        End With

    End Sub

#End Region

    Private Sub FrmYBB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DB = New DataBase
        dv = New DataView
        dv2 = New DataView
        dtpBegin.Text = Now.AddYears(-1)
        dtpEnd.Text = Now.AddYears(-1)

        ' Item 0 is the no-filter entry; updategd keeps it, and cxdg filters by category only
        ' above index 0.
        cboLB.SelectedIndex = 0
        updategd(Panel1)
    End Sub


#Region "Name"

    Private Sub chkCJ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCJ.CheckedChanged
        ' Toggling the workshop box re-runs the search so its condition is added or dropped.
        cxdg()
    End Sub


    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        cxdg()
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Module1.dgvNo(dgvInfo, e)
    End Sub

#End Region

    '关闭
    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub

    Private Sub cxdg()
        ' Re-queries on every search, so the grid always reflects current data before filtering.
        ds = DB.GetDataTable("select k.*, b.名称 as 车间 from 检索冷藏 as k left join 员工信息表 as y on k.人员=y.名称 left join 部门表 as b on y.职位部门ID=b.ID")
        dv.Table = ds
        Dim filter As String = DayRange("进库日期", dtpBegin.Value, dtpEnd.Value)
        If cboLB.SelectedIndex > 0 Then filter &= " and lb='" & Replace(cboLB.Text, "'", "''") & "'"
        If chkCJ.Checked Then filter &= " and 车间='" & Replace(cboCJ.Text, "'", "''") & "'"
        dv.RowFilter = filter
        dgvInfo.DataSource = dv
    End Sub

    Private Sub updategd(ByVal pnl As Panel)
        ' Removes from the end down to index 1 so removals don't shift unvisited items; with 4
        ' items it removes 3, 2 and 1.
        For i As Integer = cboLB.Items.Count - 1 To 1 Step -1
            cboLB.Items.RemoveAt(i)
        Next
        For Each dr As DataRow In DB.GetDataTable("select distinct lb from 检索冷藏 where lb is not null order by lb").Rows
            cboLB.Items.Add(dr.Item(0).ToString)
        Next
        BindBMCbo(cboCJ, DB)
        cxdg()
    End Sub
End Class
