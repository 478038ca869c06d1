<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOption
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabJBSZ As System.Windows.Forms.TabPage
    Friend WithEvents cboJGD As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboPrint As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboDecimal As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkGXJG As System.Windows.Forms.CheckBox
    Friend WithEvents chkYGXX As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoBak As System.Windows.Forms.CheckBox

    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel With {.Dock = DockStyle.Bottom, .Height = 40}
        Me.btnClose = New System.Windows.Forms.Button With {.Text = "关闭", .Location = New Point(300, 7), .Size = New Size(75, 26)}
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Panel2)
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Text = "选项"
    End Sub
End Class
