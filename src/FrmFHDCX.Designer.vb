<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFHDCX
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtDDH As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbID As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDate As System.Windows.Forms.RadioButton
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblD As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents tsbBegin As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbJD As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslSL As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslJE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsljd As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents cmsInfo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmCKMX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmBD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvMX As System.Windows.Forms.DataGridView
    Friend WithEvents tsmFHSH As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents csmFHSH As System.Windows.Forms.ToolStripMenuItem

    Private Sub InitializeComponent()
        Me.tsmFHSH = New ToolStripButton With {.Text = "发货审核"}
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.ToolStrip1 = New ToolStrip
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsmFHSH, Me.tsbClose})
        Me.rdbID = New RadioButton With {.Text = "按单号", .Location = New Point(12, 32), .Size = New Size(70, 20)}
        Me.txtDDH = New TextBox With {.Location = New Point(84, 31), .Size = New Size(120, 21)}
        Me.rdbDate = New RadioButton With {.Text = "按日期", .Location = New Point(12, 58), .Size = New Size(70, 20)}
        Me.lblDate = New Label With {.Text = "从", .Location = New Point(10, 22), .Size = New Size(20, 20)}
        Me.dtpBegin = New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(32, 18), .Size = New Size(130, 21)}
        Me.lblD = New Label With {.Text = "至", .Location = New Point(172, 22), .Size = New Size(20, 20)}
        Me.dtpEnd = New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(194, 18), .Size = New Size(130, 21)}
        Me.GroupBox1 = New GroupBox With {.Text = "日期范围", .Location = New Point(220, 28), .Size = New Size(340, 50)}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.lblDate, Me.dtpBegin, Me.lblD, Me.dtpEnd})
        Me.tsmCKMX = New ToolStripMenuItem With {.Text = "查看明细"}
        Me.tsmBD = New ToolStripMenuItem With {.Text = "补打"}
        Me.csmFHSH = New ToolStripMenuItem With {.Text = "发货审核"}
        Me.cmsInfo = New ContextMenuStrip
        Me.cmsInfo.Items.AddRange(New ToolStripItem() {Me.tsmCKMX, Me.tsmBD, Me.csmFHSH})
        Me.dgvInfo = New DataGridView With {.ContextMenuStrip = Me.cmsInfo, .Location = New Point(0, 84), .Size = New Size(760, 200), .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.dgvMX = New DataGridView With {.Location = New Point(0, 290), .Size = New Size(760, 190), .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.ClientSize = New Size(760, 480)
        Me.Controls.AddRange(New Control() {Me.dgvMX, Me.dgvInfo, Me.GroupBox1, Me.rdbDate, Me.txtDDH, Me.rdbID, Me.ToolStrip1})
        Me.Text = "发货单查询"
    End Sub
End Class
