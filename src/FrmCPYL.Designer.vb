<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCPYL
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
    Friend WithEvents lblSum As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDel_all As System.Windows.Forms.Button
    Friend WithEvents btnDel1 As System.Windows.Forms.Button
    Friend WithEvents btnAdd_all As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnAdd1 As System.Windows.Forms.Button
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlCtrl As System.Windows.Forms.Panel
    Friend WithEvents dgvYL As System.Windows.Forms.DataGridView
    Friend WithEvents grbGX As System.Windows.Forms.GroupBox
    Friend WithEvents dgvCP As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents txtCP As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grbCP As System.Windows.Forms.GroupBox
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents grbInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents cboBZ_C As System.Windows.Forms.ComboBox

    Private Sub InitializeComponent()
        Me.dgvCP = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Me.grbCP = New GroupBox With {.Text = "产品", .Dock = DockStyle.Left, .Width = 200}
        Me.grbCP.Controls.Add(Me.dgvCP)
        Me.dgvYL = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Me.grbGX = New GroupBox With {.Text = "原料", .Dock = DockStyle.Left, .Width = 200}
        Me.grbGX.Controls.Add(Me.dgvYL)
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.grbInfo = New GroupBox With {.Text = "产品原料", .Dock = DockStyle.Fill}
        Me.grbInfo.Controls.Add(Me.dgvInfo)
        Me.btnClose = New Button With {.Text = "关闭", .Location = New Point(10, 15)}
        Me.GroupBox1 = New GroupBox With {.Dock = DockStyle.Bottom, .Height = 50}
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.Controls.AddRange(New Control() {Me.grbInfo, Me.grbGX, Me.grbCP, Me.GroupBox1})
        Me.ClientSize = New Size(860, 480)
        Me.Text = "产品原料"
    End Sub
End Class
