<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmJGLB
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtPY As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtMC As System.Windows.Forms.TextBox
    Friend WithEvents txtBM As System.Windows.Forms.TextBox
    Friend WithEvents gbInfo As System.Windows.Forms.GroupBox
    Friend WithEvents lblPY As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip

    Private Sub InitializeComponent()
        Me.tsbEdit = New ToolStripButton With {.Text = "修改"}
        Me.ToolStrip1 = New ToolStrip
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbEdit})
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.lblID = New Label With {.Text = "编码", .Location = New Point(10, 25), .AutoSize = True}
        Me.txtBM = New TextBox With {.Location = New Point(50, 22), .Width = 100}
        Me.lblName = New Label With {.Text = "名称", .Location = New Point(170, 25), .AutoSize = True}
        Me.txtMC = New TextBox With {.Location = New Point(210, 22), .Width = 120}
        Me.lblPY = New Label With {.Text = "拼音", .Location = New Point(350, 25), .AutoSize = True}
        Me.txtPY = New TextBox With {.Location = New Point(390, 22), .Width = 100}
        Me.btnSave = New Button With {.Text = "保存", .Location = New Point(510, 20)}
        Me.btnClose = New Button With {.Text = "关闭", .Location = New Point(595, 20)}
        Me.gbInfo = New GroupBox With {.Text = "价格类别", .Dock = DockStyle.Bottom, .Height = 60}
        Me.gbInfo.Controls.AddRange(New Control() {Me.lblID, Me.txtBM, Me.lblName, Me.txtMC, Me.lblPY, Me.txtPY, Me.btnSave, Me.btnClose})
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.gbInfo, Me.ToolStrip1})
        Me.ClientSize = New Size(700, 420)
        Me.Text = "价格类别"
    End Sub
End Class
