<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmJJLR
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents txtMX As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCP As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRY As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtZL As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDJ As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSL As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgvRY As System.Windows.Forms.DataGridView
    Friend WithEvents dgvCP As System.Windows.Forms.DataGridView
    Friend WithEvents dgvMX As System.Windows.Forms.DataGridView
    Friend WithEvents cboLB As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBHGYY As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBHGS As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBM As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dgvYY As System.Windows.Forms.DataGridView
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtDJH As System.Windows.Forms.TextBox

    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtBZ As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pgbJD As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnlGLPL As System.Windows.Forms.Panel
    Friend WithEvents grbCP As System.Windows.Forms.GroupBox
    Friend WithEvents dgvCPCC As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboCPCK As System.Windows.Forms.ComboBox
    Friend WithEvents grbBCP As System.Windows.Forms.GroupBox
    Friend WithEvents dgvBCP As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboBCPCK As System.Windows.Forms.ComboBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents txtDDBH As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbSave = New System.Windows.Forms.ToolStripButton With {.Text = "保存"}
        Me.tsbEdit = New System.Windows.Forms.ToolStripButton With {.Text = "修改"}
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton With {.Text = "打印"}
        Me.tsbDel = New System.Windows.Forms.ToolStripButton With {.Text = "删除"}
        Me.tsbClose = New System.Windows.Forms.ToolStripButton With {.Text = "关闭"}
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbSave, Me.tsbEdit, Me.tsbPrint, Me.tsbDel, Me.tsbClose})
        Me.Panel1 = New System.Windows.Forms.Panel With {.Dock = DockStyle.Top, .Height = 150}
        Me.Label7 = New System.Windows.Forms.Label With {.Text = "日期", .Location = New Point(10, 11), .AutoSize = True}
        Me.dtpDate = New System.Windows.Forms.DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(80, 8), .Size = New Size(130, 21)}
        Me.Label1 = New System.Windows.Forms.Label With {.Text = "人员", .Location = New Point(230, 11), .AutoSize = True}
        Me.txtRY = New System.Windows.Forms.TextBox With {.Location = New Point(300, 8), .Size = New Size(130, 21)}
        Me.Label2 = New System.Windows.Forms.Label With {.Text = "产品", .Location = New Point(450, 11), .AutoSize = True}
        Me.txtCP = New System.Windows.Forms.TextBox With {.Location = New Point(520, 8), .Size = New Size(130, 21)}
        Me.Label3 = New System.Windows.Forms.Label With {.Text = "明细", .Location = New Point(10, 39), .AutoSize = True}
        Me.txtMX = New System.Windows.Forms.TextBox With {.Location = New Point(80, 36), .Size = New Size(130, 21)}
        Me.Label4 = New System.Windows.Forms.Label With {.Text = "数量", .Location = New Point(230, 39), .AutoSize = True}
        Me.txtSL = New System.Windows.Forms.TextBox With {.Location = New Point(300, 36), .Size = New Size(130, 21)}
        Me.Label5 = New System.Windows.Forms.Label With {.Text = "单价", .Location = New Point(450, 39), .AutoSize = True}
        Me.txtDJ = New System.Windows.Forms.TextBox With {.Location = New Point(520, 36), .Size = New Size(130, 21)}
        Me.Label6 = New System.Windows.Forms.Label With {.Text = "重量", .Location = New Point(10, 67), .AutoSize = True}
        Me.txtZL = New System.Windows.Forms.TextBox With {.Location = New Point(80, 64), .Size = New Size(130, 21)}
        Me.Label8 = New System.Windows.Forms.Label With {.Text = "类别", .Location = New Point(230, 67), .AutoSize = True}
        Me.cboLB = New System.Windows.Forms.ComboBox With {.Location = New Point(300, 64), .Size = New Size(130, 21)}
        Me.Label9 = New System.Windows.Forms.Label With {.Text = "不合格数", .Location = New Point(450, 67), .AutoSize = True}
        Me.txtBHGS = New System.Windows.Forms.TextBox With {.Location = New Point(520, 64), .Size = New Size(130, 21)}
        Me.Label10 = New System.Windows.Forms.Label With {.Text = "不合格原因", .Location = New Point(10, 95), .AutoSize = True}
        Me.txtBHGYY = New System.Windows.Forms.TextBox With {.Location = New Point(80, 92), .Size = New Size(130, 21)}
        Me.Label11 = New System.Windows.Forms.Label With {.Text = "编码", .Location = New Point(230, 95), .AutoSize = True}
        Me.txtBM = New System.Windows.Forms.TextBox With {.Location = New Point(300, 92), .Size = New Size(130, 21)}
        Me.Label13 = New System.Windows.Forms.Label With {.Text = "备注", .Location = New Point(450, 95), .AutoSize = True}
        Me.txtBZ = New System.Windows.Forms.TextBox With {.Location = New Point(520, 92), .Size = New Size(130, 21)}
        Me.lblID = New System.Windows.Forms.Label With {.Text = "ID", .Location = New Point(10, 123), .AutoSize = True}
        Me.txtDDBH = New System.Windows.Forms.TextBox With {.Location = New Point(80, 120), .Size = New Size(130, 21)}
        Me.dgvMX = New System.Windows.Forms.DataGridView With {.Location = New Point(670, 8), .Size = New Size(170, 135)}
        Me.dgvYY = New System.Windows.Forms.DataGridView With {.Location = New Point(850, 8), .Size = New Size(170, 135)}
        Me.Panel1.Controls.AddRange(New Control() {Me.Label7, Me.dtpDate, Me.Label1, Me.txtRY, Me.Label2, Me.txtCP, Me.Label3, Me.txtMX, Me.Label4, Me.txtSL, Me.Label5, Me.txtDJ, _
            Me.Label6, Me.txtZL, Me.Label8, Me.cboLB, Me.Label9, Me.txtBHGS, Me.Label10, Me.txtBHGYY, Me.Label11, Me.txtBM, Me.Label13, Me.txtBZ, Me.lblID, Me.txtDDBH, Me.dgvMX, Me.dgvYY})
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill}
        Me.dgvRY = New System.Windows.Forms.DataGridView With {.Visible = False}
        Me.dgvCP = New System.Windows.Forms.DataGridView With {.Visible = False}
        Me.grbCP = New System.Windows.Forms.GroupBox With {.Text = "产品", .Dock = DockStyle.Right, .Width = 220}
        Me.dgvCPCC = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill}
        Me.grbCP.Controls.Add(Me.dgvCPCC)
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.dgvRY, Me.dgvCP, Me.grbCP, Me.Panel1, Me.ToolStrip1})
        Me.ClientSize = New System.Drawing.Size(1040, 600)
        Me.Text = "计件录入"
    End Sub
End Class
