<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCGYSD
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtDDH As System.Windows.Forms.TextBox
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents rdbID As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbDate As System.Windows.Forms.RadioButton
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblD As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsmYSSH As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbBegin As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dgvMX As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents dgvLB As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblSum As System.Windows.Forms.Label
    Friend WithEvents tsljd As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbJD As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents cmsInfo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmSHDD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmBD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbHW As System.Windows.Forms.GroupBox
    Friend WithEvents txtHD As System.Windows.Forms.TextBox
    Friend WithEvents txtZL As System.Windows.Forms.TextBox
    Friend WithEvents txtRZ As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtCGSL As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBZ As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtYSDJ As System.Windows.Forms.TextBox
    Friend WithEvents txtYSSL As System.Windows.Forms.TextBox
    Friend WithEvents lblJJ As System.Windows.Forms.Label
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents txtDW As System.Windows.Forms.TextBox
    Friend WithEvents txtGG As System.Windows.Forms.TextBox
    Friend WithEvents txtMC As System.Windows.Forms.TextBox
    Friend WithEvents txtHP As System.Windows.Forms.TextBox
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents lblGG As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblBM As System.Windows.Forms.Label
    Friend WithEvents txtCGDJ As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dgvCP As System.Windows.Forms.DataGridView
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents tsbQXSH As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator

    Private Sub InitializeComponent()
        Me.tsmYSSH = New ToolStripButton With {.Text = "验收审核"}
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.ToolStrip1 = New ToolStrip
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsmYSSH, Me.tsbClose})
        Me.rdbID = New RadioButton With {.Text = "按单号", .Location = New Point(8, 6), .Size = New Size(70, 20)}
        Me.rdbDate = New RadioButton With {.Text = "按日期", .Location = New Point(8, 32), .Size = New Size(70, 20)}
        Me.Label2 = New Label With {.Text = "单号", .Location = New Point(84, 9), .Size = New Size(34, 20)}
        Me.txtDDH = New TextBox With {.Location = New Point(120, 6), .Size = New Size(110, 21)}
        Me.lblDate = New Label With {.Text = "从", .Location = New Point(10, 22), .Size = New Size(20, 20)}
        Me.dtpBegin = New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(32, 18), .Size = New Size(130, 21)}
        Me.lblD = New Label With {.Text = "至", .Location = New Point(172, 22), .Size = New Size(20, 20)}
        Me.dtpEnd = New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(194, 18), .Size = New Size(130, 21)}
        Me.GroupBox1 = New GroupBox With {.Text = "日期范围", .Location = New Point(240, 2), .Size = New Size(334, 54)}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.lblDate, Me.dtpBegin, Me.lblD, Me.dtpEnd})
        Me.Label1 = New Label With {.Text = "状态", .Location = New Point(584, 9), .Size = New Size(34, 20)}
        Me.cboStatus = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(620, 6), .Size = New Size(90, 21)}
        Me.cboStatus.Items.AddRange(New Object() {"未审核", "已审核"})
        Me.Panel1 = New Panel With {.Dock = DockStyle.Top, .Height = 60}
        Me.Panel1.Controls.AddRange(New Control() {Me.rdbID, Me.rdbDate, Me.Label2, Me.txtDDH, Me.GroupBox1, Me.Label1, Me.cboStatus})
        Me.tsmBD = New ToolStripMenuItem With {.Text = "验收审核"}
        Me.tsmClose = New ToolStripMenuItem With {.Text = "关闭"}
        Me.cmsInfo = New ContextMenuStrip
        Me.cmsInfo.Items.AddRange(New ToolStripItem() {Me.tsmBD, Me.tsmClose})
        Me.dgvLB = New DataGridView With {.Dock = DockStyle.Fill, .ContextMenuStrip = Me.cmsInfo, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.dgvMX = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.SplitContainer1 = New SplitContainer With {.Dock = DockStyle.Fill, .Orientation = Orientation.Horizontal}
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvLB)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvMX)
        Me.lblNum = New Label With {.Text = "验收数量", .Location = New Point(8, 24), .Size = New Size(60, 20)}
        Me.txtYSSL = New TextBox With {.Location = New Point(70, 21), .Size = New Size(70, 21)}
        Me.lblJJ = New Label With {.Text = "验收单价", .Location = New Point(150, 24), .Size = New Size(60, 20)}
        Me.txtYSDJ = New TextBox With {.Location = New Point(212, 21), .Size = New Size(70, 21)}
        Me.Label3 = New Label With {.Text = "备注", .Location = New Point(292, 24), .Size = New Size(34, 20)}
        Me.txtBZ = New TextBox With {.Location = New Point(328, 21), .Size = New Size(160, 21)}
        Me.btnSave = New Button With {.Text = "保存", .Location = New Point(500, 19), .Size = New Size(60, 25)}
        Me.btnDelete = New Button With {.Text = "删除", .Location = New Point(566, 19), .Size = New Size(60, 25)}
        Me.gbHW = New GroupBox With {.Text = "验收明细", .Dock = DockStyle.Bottom, .Height = 56}
        Me.gbHW.Controls.AddRange(New Control() {Me.lblNum, Me.txtYSSL, Me.lblJJ, Me.txtYSDJ, Me.Label3, Me.txtBZ, Me.btnSave, Me.btnDelete})
        Me.Controls.AddRange(New Control() {Me.SplitContainer1, Me.gbHW, Me.Panel1, Me.ToolStrip1})
        Me.ClientSize = New Size(760, 520)
        Me.Text = "采购验收单"
    End Sub
End Class
