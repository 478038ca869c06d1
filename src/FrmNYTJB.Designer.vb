<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNYTJB
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents btnPrint1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pgbJD As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents grbTJ As System.Windows.Forms.GroupBox
    Friend WithEvents txtBHGS As System.Windows.Forms.TextBox
    Friend WithEvents chkBHGS As System.Windows.Forms.CheckBox
    Friend WithEvents txtJGLB As System.Windows.Forms.TextBox
    Friend WithEvents chkJGLB As System.Windows.Forms.CheckBox
    Friend WithEvents txtJGMX As System.Windows.Forms.TextBox
    Friend WithEvents chkJGMX As System.Windows.Forms.CheckBox
    Friend WithEvents txtXMMC As System.Windows.Forms.TextBox
    Friend WithEvents chkXMMC As System.Windows.Forms.CheckBox
    Friend WithEvents txtBBHD As System.Windows.Forms.TextBox
    Friend WithEvents chkBBHD As System.Windows.Forms.CheckBox
    Friend WithEvents txtBWHD As System.Windows.Forms.TextBox
    Friend WithEvents chkBWHD As System.Windows.Forms.CheckBox
    Friend WithEvents txtBWLB As System.Windows.Forms.TextBox
    Friend WithEvents chkBWLB As System.Windows.Forms.CheckBox
    Friend WithEvents txtYQZL As System.Windows.Forms.TextBox
    Friend WithEvents chkYQZL As System.Windows.Forms.CheckBox
    Friend WithEvents txtBCHD As System.Windows.Forms.TextBox
    Friend WithEvents chkBCHD As System.Windows.Forms.CheckBox
    Friend WithEvents txtBCZL As System.Windows.Forms.TextBox
    Friend WithEvents chkBCZL As System.Windows.Forms.CheckBox

    Private Sub InitializeComponent()
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Me.GroupBox1 = New System.Windows.Forms.GroupBox With {.Dock = DockStyle.Top, .Height = 50}
        Me.btnQuit = New System.Windows.Forms.Button With {.Text = "退出", .Location = New Point(10, 17)}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.btnQuit})
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.GroupBox1})
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Text = "年月统计表"
    End Sub
End Class
