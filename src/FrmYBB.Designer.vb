<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmYBB
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboLB As System.Windows.Forms.ComboBox
    Friend WithEvents prbJD As System.Windows.Forms.ProgressBar
    Friend WithEvents chkCJ As System.Windows.Forms.CheckBox
    Friend WithEvents cboCJ As System.Windows.Forms.ComboBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        ' The Load sets the pickers' Text from a Date, which Mono parses exactly in the picker's format.
        Dim g As Globalization.DateTimeFormatInfo = Globalization.CultureInfo.CurrentCulture.DateTimeFormat
        Me.lblTime = New Label With {.Text = "日期", .Location = New Point(8, 12), .Size = New Size(34, 20)}
        Me.dtpBegin = New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = g.ShortDatePattern & " " & g.LongTimePattern, .Location = New Point(44, 9), .Size = New Size(150, 21)}
        Me.Label2 = New Label With {.Text = "至", .Location = New Point(198, 12), .Size = New Size(20, 20)}
        Me.dtpEnd = New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = g.ShortDatePattern & " " & g.LongTimePattern, .Location = New Point(220, 9), .Size = New Size(150, 21)}
        Me.Label1 = New Label With {.Text = "类别", .Location = New Point(378, 12), .Size = New Size(34, 20)}
        Me.cboLB = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(414, 9), .Size = New Size(90, 21)}
        Me.cboLB.Items.Add("全部")
        Me.chkCJ = New CheckBox With {.Text = "车间", .Location = New Point(514, 10), .Size = New Size(52, 20)}
        Me.cboCJ = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(568, 9), .Size = New Size(100, 21)}
        Me.btnFind = New Button With {.Text = "查询", .Location = New Point(674, 7), .Size = New Size(50, 25)}
        Me.btnQuit = New Button With {.Text = "退出", .Location = New Point(726, 7), .Size = New Size(50, 25)}
        Me.Panel1 = New Panel With {.Dock = DockStyle.Top, .Height = 40}
        Me.Panel1.Controls.AddRange(New Control() {Me.lblTime, Me.dtpBegin, Me.Label2, Me.dtpEnd, Me.Label1, Me.cboLB, Me.chkCJ, Me.cboCJ, Me.btnFind, Me.btnQuit})
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.Panel1})
        Me.ClientSize = New Size(780, 440)
        Me.Text = "月报表"
    End Sub
End Class
