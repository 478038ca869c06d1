<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCPRK
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbBZ As System.Windows.Forms.TextBox
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents dgvName As System.Windows.Forms.DataGridView
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtYG As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitQY As System.Windows.Forms.Label
    Friend WithEvents tslSum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents proBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tsbSaveP As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslJJ As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslCE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslLS As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtYXQ As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbJXCJ As System.Windows.Forms.TextBox
    Friend WithEvents lblJXCJ As System.Windows.Forms.Label
    Friend WithEvents tbLSJE As System.Windows.Forms.TextBox
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents tbJJJE As System.Windows.Forms.TextBox
    Friend WithEvents txtJJ As System.Windows.Forms.TextBox
    Friend WithEvents txtNum As System.Windows.Forms.TextBox
    Friend WithEvents txtPH As System.Windows.Forms.TextBox
    Friend WithEvents lblYXQ As System.Windows.Forms.Label
    Friend WithEvents lblJJJE As System.Windows.Forms.Label
    Friend WithEvents lblJJ As System.Windows.Forms.Label
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents lblPH As System.Windows.Forms.Label
    Friend WithEvents txtCD As System.Windows.Forms.TextBox
    Friend WithEvents txtUnit As System.Windows.Forms.TextBox
    Friend WithEvents txtGG As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtBM As System.Windows.Forms.TextBox
    Friend WithEvents lblCD As System.Windows.Forms.Label
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents lblGG As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblBM As System.Windows.Forms.Label
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dgvCP As System.Windows.Forms.DataGridView
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents chkPG As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtHDJ As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBLD As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtXXJ As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtLTJ As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCSJ As System.Windows.Forms.TextBox
    Friend WithEvents lblDepartment As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbClose = New System.Windows.Forms.ToolStripButton With {.Text = "关闭"}
        Me.GroupBox2 = New System.Windows.Forms.GroupBox With {.Dock = DockStyle.Top, .Height = 50}
        Me.lblBM = New System.Windows.Forms.Label With {.Text = "编码", .AutoSize = True, .Location = New System.Drawing.Point(10, 22)}
        Me.txtBM = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(50, 18), .Width = 120}
        Me.lblName = New System.Windows.Forms.Label With {.Text = "名称", .AutoSize = True, .Location = New System.Drawing.Point(190, 22)}
        Me.txtName = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(230, 18), .Width = 160}
        Me.dgvName = New System.Windows.Forms.DataGridView With {.Visible = False}
        Me.dgvCP = New System.Windows.Forms.DataGridView With {.Visible = False}
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Me.ToolStrip1.Items.Add(Me.tsbClose)
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblBM, Me.txtBM, Me.lblName, Me.txtName})
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.dgvInfo, Me.dgvName, Me.dgvCP, Me.GroupBox2, Me.ToolStrip1})
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Text = "产品入库"
    End Sub
End Class
