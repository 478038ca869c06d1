<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBCPRK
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

    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cboCK As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents txtPZH As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents txtDDBH As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblUnitQY As System.Windows.Forms.Label
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslSL As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbJD As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tsbSaveP As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtBM As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtRY As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvRY As System.Windows.Forms.DataGridView
    Friend WithEvents gbHW As System.Windows.Forms.GroupBox
    Friend WithEvents txtHD As System.Windows.Forms.TextBox
    Friend WithEvents txtZL As System.Windows.Forms.TextBox
    Friend WithEvents txtRZ As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtBZ As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSL As System.Windows.Forms.TextBox
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents txtDW As System.Windows.Forms.TextBox
    Friend WithEvents txtGG As System.Windows.Forms.TextBox
    Friend WithEvents txtMC As System.Windows.Forms.TextBox
    Friend WithEvents txtHP As System.Windows.Forms.TextBox
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents lblGG As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblBM As System.Windows.Forms.Label
    Friend WithEvents dgvCP As System.Windows.Forms.DataGridView
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton

    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel With {.Text = "仓库"}
        Me.cboCK = New System.Windows.Forms.ToolStripComboBox
        Me.tsbSave = New System.Windows.Forms.ToolStripButton With {.Text = "保存"}
        Me.tsbClear = New System.Windows.Forms.ToolStripButton With {.Text = "清屏"}
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.ToolStripLabel1, Me.cboCK, Me.tsbSave, Me.tsbClear})
        Me.lblID = New System.Windows.Forms.Label With {.Text = "单号", .Location = New Point(10, 22), .AutoSize = True}
        Me.txtPZH = New System.Windows.Forms.TextBox With {.Location = New Point(50, 18), .Width = 120}
        Me.lblDate = New System.Windows.Forms.Label With {.Text = "日期", .Location = New Point(190, 22), .AutoSize = True}
        Me.dtpDate = New System.Windows.Forms.DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(230, 18), .Width = 120}
        Me.Label1 = New System.Windows.Forms.Label With {.Text = "人员", .Location = New Point(370, 22), .AutoSize = True}
        Me.txtRY = New System.Windows.Forms.TextBox With {.Location = New Point(410, 18), .Width = 120}
        Me.GroupBox1 = New System.Windows.Forms.GroupBox With {.Dock = DockStyle.Top, .Height = 50}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.lblID, Me.txtPZH, Me.lblDate, Me.dtpDate, Me.Label1, Me.txtRY})
        Me.lblBM = New System.Windows.Forms.Label With {.Text = "编码", .Location = New Point(10, 22), .AutoSize = True}
        Me.txtBM = New System.Windows.Forms.TextBox With {.Location = New Point(50, 18), .Width = 120}
        Me.lblName = New System.Windows.Forms.Label With {.Text = "名称", .Location = New Point(190, 22), .AutoSize = True}
        Me.txtMC = New System.Windows.Forms.TextBox With {.Location = New Point(230, 18), .Width = 120}
        Me.lblGG = New System.Windows.Forms.Label With {.Text = "规格", .Location = New Point(370, 22), .AutoSize = True}
        Me.txtGG = New System.Windows.Forms.TextBox With {.Location = New Point(410, 18), .Width = 120}
        Me.lblUnit = New System.Windows.Forms.Label With {.Text = "单位", .Location = New Point(10, 52), .AutoSize = True}
        Me.txtDW = New System.Windows.Forms.TextBox With {.Location = New Point(50, 48), .Width = 120}
        Me.lblNum = New System.Windows.Forms.Label With {.Text = "数量", .Location = New Point(190, 52), .AutoSize = True}
        Me.txtSL = New System.Windows.Forms.TextBox With {.Location = New Point(230, 48), .Width = 120}
        Me.Label2 = New System.Windows.Forms.Label With {.Text = "备注", .Location = New Point(370, 52), .AutoSize = True}
        Me.txtBZ = New System.Windows.Forms.TextBox With {.Location = New Point(410, 48), .Width = 120}
        Me.gbHW = New System.Windows.Forms.GroupBox With {.Dock = DockStyle.Top, .Height = 80}
        Me.gbHW.Controls.AddRange(New Control() {Me.lblBM, Me.txtBM, Me.lblName, Me.txtMC, Me.lblGG, Me.txtGG, Me.lblUnit, Me.txtDW, Me.lblNum, Me.txtSL, Me.Label2, Me.txtBZ})
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Me.dgvRY = New System.Windows.Forms.DataGridView With {.Visible = False}
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.dgvRY, Me.gbHW, Me.GroupBox1, Me.ToolStrip1})
        Me.ClientSize = New System.Drawing.Size(640, 460)
        Me.Text = "半成品入库"
    End Sub
End Class
