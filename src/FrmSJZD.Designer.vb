<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSJZD
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtZDMC As System.Windows.Forms.TextBox
    Friend WithEvents cmsZD As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 退出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvLB As System.Windows.Forms.DataGridView
    Friend WithEvents cboRYLB As System.Windows.Forms.ComboBox
    Friend WithEvents cboGZB As System.Windows.Forms.ComboBox
    Friend WithEvents cboLX As System.Windows.Forms.ComboBox
    Friend WithEvents dgvTemp As System.Windows.Forms.DataGridView
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents Tools As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmsZDLB As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmAdd_lb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmDel_lb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSave_lb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tslClose_lb As System.Windows.Forms.ToolStripMenuItem

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.cmsZDLB = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmAdd_lb = New ToolStripMenuItem("添加类别") : Me.tsmDel_lb = New ToolStripMenuItem("删除类别") : Me.tsmSave_lb = New ToolStripMenuItem("保存类别")
        Me.cmsZDLB.Items.AddRange(New ToolStripItem() {tsmAdd_lb, tsmDel_lb, tsmSave_lb})
        Me.Tools = New System.Windows.Forms.ToolStrip
        Me.tsbAdd = New ToolStripButton("添加") : Me.tsbSave = New ToolStripButton("保存") : Me.tsbDel = New ToolStripButton("删除") : Me.tsbClose = New ToolStripButton("关闭")
        Me.Tools.Items.AddRange(New ToolStripItem() {tsbAdd, tsbSave, tsbDel, tsbClose})
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer With {.Dock = DockStyle.Fill, .SplitterDistance = 260}
        Me.dgvLB = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ContextMenuStrip = cmsZDLB}
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvLB)
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .RowHeadersVisible = False}
        Me.dgvTemp = New System.Windows.Forms.DataGridView With {.Visible = False}
        Me.cboRYLB = New System.Windows.Forms.ComboBox With {.Visible = False}
        Me.cboGZB = New System.Windows.Forms.ComboBox With {.Visible = False}
        Me.SplitContainer1.Panel2.Controls.AddRange(New Control() {dgvTemp, cboRYLB, cboGZB, dgvInfo})
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Tools)
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Text = "数据字典"
    End Sub
End Class
