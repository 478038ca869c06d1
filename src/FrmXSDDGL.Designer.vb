<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmXSDDGL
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

    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslJE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslSL As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbBegin As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtDDH As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbID As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDate As System.Windows.Forms.RadioButton
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblD As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents dgvMX As System.Windows.Forms.DataGridView
    Friend WithEvents tsmDDSH As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsljd As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbJD As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents cmsInfo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmSHDD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCKMX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmBD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmClose As System.Windows.Forms.ToolStripMenuItem

    Private Sub InitializeComponent()
        Me.tsbBegin = New ToolStripButton With {.Text = "查询"}
        Me.tsmDDSH = New ToolStripButton With {.Text = "审核"}
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.ToolStrip1 = New ToolStrip
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbBegin, Me.tsmDDSH, Me.tsbClose})
        Me.rdbID = New RadioButton With {.Text = "按单号", .Location = New Point(12, 32), .Size = New Size(80, 20)}
        Me.rdbDate = New RadioButton With {.Text = "按日期", .Location = New Point(12, 56), .Size = New Size(80, 20)}
        Me.lblDate = New Label With {.Text = "从", .Location = New Point(10, 22), .Size = New Size(20, 20)}
        ' The Load sets the pickers' Text from a Date, which Mono parses exactly in the picker's format.
        Dim g As Globalization.DateTimeFormatInfo = Globalization.CultureInfo.CurrentCulture.DateTimeFormat
        Me.dtpBegin = New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = g.ShortDatePattern & " " & g.LongTimePattern, .Location = New Point(32, 18), .Size = New Size(150, 21)}
        Me.lblD = New Label With {.Text = "至", .Location = New Point(190, 22), .Size = New Size(20, 20)}
        Me.dtpEnd = New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = g.ShortDatePattern & " " & g.LongTimePattern, .Location = New Point(212, 18), .Size = New Size(150, 21)}
        Me.GroupBox1 = New GroupBox With {.Text = "日期范围", .Location = New Point(100, 28), .Size = New Size(372, 50)}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.lblDate, Me.dtpBegin, Me.lblD, Me.dtpEnd})
        Me.tsmSHDD = New ToolStripMenuItem With {.Text = "审核定单"}
        Me.tsmCKMX = New ToolStripMenuItem With {.Text = "查看明细"}
        Me.tsmBD = New ToolStripMenuItem With {.Text = "定单取消"}
        Me.tsmClose = New ToolStripMenuItem With {.Text = "关闭"}
        Me.cmsInfo = New ContextMenuStrip
        Me.cmsInfo.Items.AddRange(New ToolStripItem() {Me.tsmSHDD, Me.tsmCKMX, Me.tsmBD, Me.tsmClose})
        Me.dgvInfo = New DataGridView With {.ContextMenuStrip = Me.cmsInfo, .Location = New Point(0, 84), .Size = New Size(760, 200), .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.dgvMX = New DataGridView With {.Location = New Point(0, 290), .Size = New Size(760, 168), .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.tslSL = New ToolStripStatusLabel With {.Text = "数量："}
        Me.tslJE = New ToolStripStatusLabel With {.Text = "金额："}
        Me.StatusStrip2 = New StatusStrip
        Me.StatusStrip2.Items.AddRange(New ToolStripItem() {Me.tslSL, Me.tslJE})
        Me.ClientSize = New Size(760, 480)
        Me.Controls.AddRange(New Control() {Me.dgvMX, Me.dgvInfo, Me.GroupBox1, Me.rdbDate, Me.rdbID, Me.StatusStrip2, Me.ToolStrip1})
        Me.Text = "销售订单管理"
        Me.rdbID.Checked = True
    End Sub
End Class
