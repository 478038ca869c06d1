<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUser
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents txtEnter As System.Windows.Forms.TextBox
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents lblEnter As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblPass As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblYHBM As System.Windows.Forms.Label
    Friend WithEvents btnReturn As System.Windows.Forms.Button
    Friend WithEvents btnYSJC As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Me.Panel1 = New System.Windows.Forms.Panel With {.Dock = DockStyle.Bottom, .Height = 40}
        Me.btnReturn = New System.Windows.Forms.Button With {.Text = "返回", .Location = New Point(200, 7), .Size = New Size(75, 26)}
        Me.btnQuit = New System.Windows.Forms.Button With {.Text = "退出", .Location = New Point(290, 7), .Size = New Size(75, 26)}
        Me.Panel1.Controls.AddRange(New Control() {btnReturn, btnQuit})
        Me.Controls.Add(Me.dgvInfo)
        Me.Controls.Add(Me.Panel1)
        Me.ClientSize = New System.Drawing.Size(400, 300)
        Me.Text = "用户管理"
    End Sub
End Class
