<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGRHZ
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents btnHZ As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Me.GroupBox1 = New System.Windows.Forms.GroupBox With {.Dock = DockStyle.Top, .Height = 50}
        Me.btnQuit = New System.Windows.Forms.Button With {.Text = "退出", .Location = New Point(10, 17)}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.btnQuit})
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.GroupBox1})
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Text = "个人汇总"
    End Sub
End Class
