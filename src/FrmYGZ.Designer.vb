<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmYGZ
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

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents btnBM As System.Windows.Forms.Button
    Friend WithEvents chkCJ As System.Windows.Forms.CheckBox
    Friend WithEvents cboCJ As System.Windows.Forms.ComboBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.btnQuit = New Button With {.Text = "退出", .Location = New Point(12, 8), .Size = New Size(75, 25)}
        Me.Panel1 = New Panel With {.Dock = DockStyle.Top, .Height = 40}
        Me.Panel1.Controls.Add(Me.btnQuit)
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.Panel1})
        Me.ClientSize = New Size(640, 400)
        Me.Text = "月工资"
    End Sub
End Class
