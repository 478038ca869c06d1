Imports System.Data.SqlClient
Imports System.Data.OleDb 'oledb
Imports System.Windows.Forms
Imports System.Media 'SoundPlayer

Imports System.Drawing.Printing 'PrintDocument

''' <summary>
''' Public fields here are global and start as Nothing until assigned.
''' </summary>
Module Module1
    Public sqlDeciaml As String
    Public strEncrypt, strDialog As String
    Public Const myreg As String = "Software\企业管理系统"
    ''' <summary>
    ''' The last "select * from" that DataBase.Binddata built.
    ''' </summary>
    Public mysql As String
    ''' <summary>
    ''' The server date that FrmJJLR's query runs up to.
    ''' </summary>
    Public TopRQ As Date
    ''' <summary>
    ''' The toolbar state of the entry forms: cleared, and which of save, edit and delete apply.
    ''' </summary>
    Public tsbtClear, tsbtSave, tsbtEdit, tsbtDel As Boolean

    ''' <summary>
    ''' Draws the row number in the row header, at its right so that the current-row arrow stays
    ''' visible; called from RowPostPaint, after the row itself is painted.
    ''' </summary>
    Public Sub dgvNo(ByVal dgv As DataGridView, ByVal e As DataGridViewRowPostPaintEventArgs)
        Dim rect As New Rectangle(e.RowBounds.Left, e.RowBounds.Top, dgv.RowHeadersWidth - 4, e.RowBounds.Height)
        TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), dgv.Font, rect, dgv.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
    End Sub

    ''' <summary>
    ''' The list style: read-only, whole rows selected one at a time.
    ''' </summary>
    Public Sub dgvStyle1(ByVal dgv As DataGridView)
        dgv.ReadOnly = True
        dgv.AllowUserToAddRows = False
        dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgv.MultiSelect = False
    End Sub

    ''' <summary>
    ''' dgvStyle1 with the columns sized to their contents.
    ''' </summary>
    Public Sub SetDgv(ByVal dgv As DataGridView)
        dgvStyle1(dgv)
        dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
    End Sub

    ''' <summary>
    ''' Appends, after the table's columns, a 部门 column with the department name of strColumn.
    ''' </summary>
    Public Sub BindAColumn(ByVal dgv As DataGridView, ByVal strColumn As String, ByRef sql As String)
        Dim dt As DataTable = CType(dgv.DataSource, DataTable)
        Dim dtBM As DataTable = SQLHelper.ExecuteDataTable("select ID,名称 from 部门表")
        dtBM.TableName = "部门表"
        dt.DataSet.Tables.Add(dtBM)
        dt.DataSet.Relations.Add("部门", dtBM.Columns("ID"), dt.Columns(strColumn), False)
        dt.Columns.Add("部门", GetType(String), "Parent(部门).名称")
        dgv.DataSource = Nothing
        dgv.DataSource = dt
    End Sub

    Public Sub BindBMCbo(ByVal cbo As ComboBox, ByVal db As DataBase)
        cbo.DataSource = db.GetDataTable("select ID,名称 from 部门表 order by 编码")
        cbo.DisplayMember = "名称"
        cbo.ValueMember = "ID"
        cbo.SelectedIndex = -1
    End Sub

    Public Sub BindRYGWcbo(ByVal cbo As ComboBox, ByVal db As DataBase)
        cbo.Items.Clear()
        For Each dr As DataRow In db.GetDataTable("select distinct 岗位 from 员工信息表 where 岗位 is not null order by 岗位").Rows
            cbo.Items.Add(dr.Item(0).ToString)
        Next
    End Sub

    ''' <summary>
    ''' Selects the first row whose column intCol starts with strText.
    ''' </summary>
    Public Sub QuickFindRec(ByVal dgv As DataGridView, ByVal strText As String, ByVal intCol As Integer)
        For Each row As DataGridViewRow In dgv.Rows
            If (row.Cells(intCol).Value & "").ToString.StartsWith(strText) Then
                SelectRow(dgv, row)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Selects the first row with a visible cell that contains strText.
    ''' </summary>
    Public Sub FindRec(ByVal dgv As DataGridView, ByVal strText As String)
        For Each row As DataGridViewRow In dgv.Rows
            For Each cell As DataGridViewCell In row.Cells
                If cell.Visible AndAlso (cell.FormattedValue & "").ToString.Contains(strText) Then
                    SelectRow(dgv, row)
                    Exit Sub
                End If
            Next
        Next
    End Sub

    Private Sub SelectRow(ByVal dgv As DataGridView, ByVal row As DataGridViewRow)
        For Each cell As DataGridViewCell In row.Cells
            If cell.Visible Then
                dgv.CurrentCell = cell
                Exit For
            End If
        Next
        row.Selected = True
    End Sub

    ''' <summary>
    ''' strText as a literal inside a DataView RowFilter's like '...': quotes doubled, * % [ ] bracketed.
    ''' </summary>
    Public Function LikeText(ByVal strText As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(strText, "[\[\]*%]", "[$0]").Replace("'", "''")
    End Function

    ''' <summary>
    ''' A DataView RowFilter on the date column col, from the day of dBegin through the whole day of dEnd.
    ''' </summary>
    Public Function DayRange(ByVal col As String, ByVal dBegin As Date, ByVal dEnd As Date) As String
        Return col & " >= '" & Format(dBegin, "yyyy-MM-dd") & "' and " & col & " < '" & Format(dEnd.AddDays(1), "yyyy-MM-dd") & "'"
    End Function

    ''' <summary>
    ''' Writes one value under HKEY_CURRENT_USER\strPath.
    ''' </summary>
    Public Sub SetKey(ByVal strName As String, ByVal strValue As String, ByVal strPath As String)
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(strPath)
            key.SetValue(strName, strValue)
        End Using
    End Sub

    ''' <summary>
    ''' The usual designer Dispose body; components may be Nothing.
    ''' </summary>
    Public Sub mDispose(ByVal disposing As Boolean, ByVal components As System.ComponentModel.IContainer)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
    End Sub

    ''' <summary>
    ''' Shows, without blocking, the print preview of the report rdlc beside the exe: view as the data
    ''' source strName, and detail, when given, as the source PrintDetail.
    ''' </summary>
    Public Sub OpenPrintView(ByVal view As DataView, ByVal rdlc As String, ByVal strName As String, ByVal detail As DataTable)
        Dim frm As New Form With {.Text = "打印预览", .Size = New Size(800, 600)}
        Dim rv As New Microsoft.Reporting.WinForms.ReportViewer With {.Dock = DockStyle.Fill}
        frm.Controls.Add(rv)
        rv.LocalReport.ReportPath = IO.Path.Combine(MdlIni.AppFolder, rdlc)
        rv.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource(strName, view))
        If detail IsNot Nothing Then rv.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("PrintDetail", detail))
        rv.RefreshReport()
        frm.Show()
    End Sub
End Module
