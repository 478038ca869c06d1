<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMPCK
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

    Friend WithEvents txtBZ As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDJH As System.Windows.Forms.TextBox
    Friend WithEvents txtBM As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents dgvCP As System.Windows.Forms.DataGridView
    Friend WithEvents dgvRY As System.Windows.Forms.DataGridView
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents pgbJD As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtSL As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCP As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRY As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtGX As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dgvGX As System.Windows.Forms.DataGridView
    Friend WithEvents pnlGLPL As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grbYCL As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents dgvYCL As System.Windows.Forms.DataGridView
    Friend WithEvents dgvBCP As System.Windows.Forms.DataGridView
    Friend WithEvents txtDDBH As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboBCPCK As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboYLCK As System.Windows.Forms.ComboBox

    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbClose = New System.Windows.Forms.ToolStripButton With {.Text = "关闭"}
        Me.Panel1 = New System.Windows.Forms.Panel With {.Dock = DockStyle.Top, .Height = 80}
        Me.Label7 = New System.Windows.Forms.Label With {.Text = "日期", .AutoSize = True, .Location = New System.Drawing.Point(10, 14)}
        Me.dtpDate = New System.Windows.Forms.DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New System.Drawing.Point(70, 10), .Width = 110}
        Me.Label12 = New System.Windows.Forms.Label With {.Text = "单据号", .AutoSize = True, .Location = New System.Drawing.Point(195, 14)}
        Me.txtDJH = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(255, 10), .Width = 110}
        Me.lblID = New System.Windows.Forms.Label With {.Text = "订单编号", .AutoSize = True, .Location = New System.Drawing.Point(380, 14)}
        Me.txtDDBH = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(440, 10), .Width = 110}
        Me.Label1 = New System.Windows.Forms.Label With {.Text = "人员", .AutoSize = True, .Location = New System.Drawing.Point(565, 14)}
        Me.txtRY = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(625, 10), .Width = 110}
        Me.Label2 = New System.Windows.Forms.Label With {.Text = "产品", .AutoSize = True, .Location = New System.Drawing.Point(10, 49)}
        Me.txtCP = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(70, 45), .Width = 110}
        Me.Label3 = New System.Windows.Forms.Label With {.Text = "工序", .AutoSize = True, .Location = New System.Drawing.Point(195, 49)}
        Me.txtGX = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(255, 45), .Width = 110}
        Me.Label4 = New System.Windows.Forms.Label With {.Text = "数量", .AutoSize = True, .Location = New System.Drawing.Point(380, 49)}
        Me.txtSL = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(440, 45), .Width = 110}
        Me.Label13 = New System.Windows.Forms.Label With {.Text = "备注", .AutoSize = True, .Location = New System.Drawing.Point(565, 49)}
        Me.txtBZ = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(625, 45), .Width = 110}
        Me.btnAdd = New System.Windows.Forms.Button With {.Text = "添加", .Location = New System.Drawing.Point(750, 44)}
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True}
        Me.dgvRY = New System.Windows.Forms.DataGridView With {.Location = New System.Drawing.Point(625, 110), .Size = New System.Drawing.Size(200, 120)}
        Me.dgvCP = New System.Windows.Forms.DataGridView With {.Location = New System.Drawing.Point(70, 110), .Size = New System.Drawing.Size(200, 120)}
        Me.dgvGX = New System.Windows.Forms.DataGridView With {.Location = New System.Drawing.Point(255, 110), .Size = New System.Drawing.Size(200, 120)}
        Me.ToolStrip1.Items.Add(Me.tsbClose)
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label7, Me.dtpDate, Me.Label12, Me.txtDJH, Me.lblID, Me.txtDDBH, Me.Label1, Me.txtRY, _
            Me.Label2, Me.txtCP, Me.Label3, Me.txtGX, Me.Label4, Me.txtSL, Me.Label13, Me.txtBZ, Me.btnAdd})
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.dgvRY, Me.dgvCP, Me.dgvGX, Me.dgvInfo, Me.Panel1, Me.ToolStrip1})
        Me.ClientSize = New System.Drawing.Size(840, 460)
        Me.Text = "毛坯出库"
    End Sub
End Class
