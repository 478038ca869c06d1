<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBakUp
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblBFLJ As System.Windows.Forms.Label
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnBakup As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblBak As System.Windows.Forms.Label
    Friend WithEvents btnYSJC As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button With {.Text = "关闭", .Location = New Point(300, 150), .Size = New Size(75, 26)}
        Me.Controls.Add(Me.btnClose)
        Me.ClientSize = New System.Drawing.Size(400, 190)
        Me.Text = "数据备份"
    End Sub
End Class
