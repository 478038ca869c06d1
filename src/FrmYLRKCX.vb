Option Strict On
Imports Microsoft.Reporting.WinForms
''' <summary>
''' Receipt report form: warehouse box, date range or number filter; controls live in the designer
''' partial.
''' </summary>
Public Class FrmYLRKCX
    ''' <summary>
    ''' Loaded once when the form opens; the search button only changes this view's RowFilter, so
    ''' searches filter the loaded rows in memory and never query the database again.
    ''' </summary>
    Dim DVInfo As DataView
    Dim Db As DataBase
    Dim ComboDT As DataTable
    Dim sqlstr As String
    Private Sub FrmYLRKCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Db = New DataBase
        sqlstr = "select * from 入库表 where 类型='原料' order by 日期 desc"
        DVInfo = Db.GetDataView(sqlstr)
        dgvInfo.DataSource = DVInfo
        ' Fills the warehouse box from the warehouse table; leaving the box empty applies no
        ' warehouse condition on search.
        ComboDT = Db.GetDataTable("select 名称 from 仓库表 order by 编码")
        For Each dr As DataRow In ComboDT.Rows
            cboCK.Items.Add(dr("名称"))
        Next
    End Sub
    Private Sub rdbDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDate.CheckedChanged
        GroupBox1.Enabled = rdbDate.Checked
    End Sub
    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        Dim filter As String
        ' Number mode matches rows whose 单号 starts with the entered text; date mode takes its
        ' condition from DayRange.
        If rdbID.Checked Then
            filter = "单号 like '" & LikeText(tbBegin.Text) & "%'"
        Else
            filter = DayRange("日期", dtpBegin.Value, dtpEnd.Value)
        End If
        ' Single quotes are doubled so the name stays one quoted literal inside the filter
        ' expression.
        If cboCK.Text <> "" Then filter = filter & " and 仓库 = '" & Replace(cboCK.Text, "'", "''") & "'"
        DVInfo.RowFilter = filter
    End Sub
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub
End Class
