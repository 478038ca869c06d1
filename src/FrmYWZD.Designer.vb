<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmYWZD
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btncopy As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents cboYWRQ As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpBeginDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents Button2 As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.lblTime = New Label With {.Text = "日期", .Location = New Point(12, 23), .AutoSize = True}
        Me.dtpBeginDate = New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(46, 19), .Size = New Size(110, 21)}
        Me.Label2 = New Label With {.Text = "至", .Location = New Point(162, 23), .AutoSize = True}
        Me.dtpEndDate = New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(184, 19), .Size = New Size(110, 21)}
        Me.btnFind = New Button With {.Text = "查询", .Location = New Point(304, 18), .Size = New Size(75, 25)}
        Me.btnClose = New Button With {.Text = "关闭", .Location = New Point(385, 18), .Size = New Size(75, 25)}
        Me.GroupBox1 = New GroupBox With {.Dock = DockStyle.Top, .Height = 52}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.lblTime, Me.dtpBeginDate, Me.Label2, Me.dtpEndDate, Me.btnFind, Me.btnClose})
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.GroupBox1})
        Me.ClientSize = New Size(640, 400)
        Me.Text = "业务帐单"
    End Sub
End Class
