<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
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

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblPwd As System.Windows.Forms.Label
    Friend WithEvents txtPwd As System.Windows.Forms.TextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents lblAdmin As System.Windows.Forms.Label
    Friend WithEvents cboName As System.Windows.Forms.ComboBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lblReg As System.Windows.Forms.Label
    Friend WithEvents btnQuit As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label With {.Text = "用户名", .Location = New Point(30, 28), .AutoSize = True}
        Me.cboName = New System.Windows.Forms.ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(100, 24), .Size = New Size(160, 20)}
        Me.lblPwd = New System.Windows.Forms.Label With {.Text = "密码", .Location = New Point(30, 64), .AutoSize = True}
        Me.txtPwd = New System.Windows.Forms.TextBox With {.PasswordChar = "*"c, .Location = New Point(100, 60), .Size = New Size(160, 20)}
        Me.btnOk = New System.Windows.Forms.Button With {.Text = "确定", .Location = New Point(70, 104), .Size = New Size(75, 26)}
        Me.btnQuit = New System.Windows.Forms.Button With {.Text = "退出", .Location = New Point(165, 104), .Size = New Size(75, 26)}
        Me.Controls.AddRange(New Control() {lblName, cboName, lblPwd, txtPwd, btnOk, btnQuit})
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.btnQuit
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(300, 150)
        Me.Text = "用户登录"
    End Sub
End Class
