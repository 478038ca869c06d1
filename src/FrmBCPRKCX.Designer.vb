<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBCPRKCX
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

    Friend WithEvents rdbID As System.Windows.Forms.RadioButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbBegin As System.Windows.Forms.TextBox
    Friend WithEvents rdbDate As System.Windows.Forms.RadioButton
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblD As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbBegin As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cboCK As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator

    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbBegin = New System.Windows.Forms.ToolStripButton With {.Text = "查询"}
        Me.tsbClose = New System.Windows.Forms.ToolStripButton With {.Text = "关闭"}
        Me.rdbID = New System.Windows.Forms.RadioButton With {.Text = "按单号", .Checked = True, .Location = New Point(12, 32), .Size = New Size(70, 20)}
        Me.tbBegin = New System.Windows.Forms.TextBox With {.Location = New Point(84, 31), .Size = New Size(120, 21)}
        Me.rdbDate = New System.Windows.Forms.RadioButton With {.Text = "按日期", .Location = New Point(12, 58), .Size = New Size(70, 20)}
        Me.lblDate = New System.Windows.Forms.Label With {.Text = "日期", .Location = New Point(10, 22), .Size = New Size(32, 20)}
        Me.dtpBegin = New System.Windows.Forms.DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(44, 18), .Size = New Size(120, 21)}
        Me.lblD = New System.Windows.Forms.Label With {.Text = "至", .Location = New Point(172, 22), .Size = New Size(20, 20)}
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(194, 18), .Size = New Size(120, 21)}
        Me.GroupBox1 = New System.Windows.Forms.GroupBox With {.Location = New Point(220, 28), .Size = New Size(330, 50), .Enabled = False}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.lblDate, Me.dtpBegin, Me.lblD, Me.dtpEnd})
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Location = New Point(0, 84), .Size = New Size(640, 316), .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right, .ReadOnly = True, .AllowUserToAddRows = False}
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbBegin, Me.tsbClose})
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.GroupBox1, Me.rdbDate, Me.tbBegin, Me.rdbID, Me.ToolStrip1})
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Text = "半成品入库查询"
    End Sub
End Class
