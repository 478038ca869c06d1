<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmXGMM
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

    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPWRE As System.Windows.Forms.TextBox
    Friend WithEvents txtNewPW As System.Windows.Forms.TextBox
    Friend WithEvents txtYMM As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox With {.Location = New Point(12, 10), .Size = New Size(276, 124)}
        Me.Label1 = New System.Windows.Forms.Label With {.Text = "原密码", .Location = New Point(16, 26), .AutoSize = True}
        Me.txtYMM = New System.Windows.Forms.TextBox With {.PasswordChar = "*"c, .Location = New Point(90, 22), .Size = New Size(160, 20)}
        Me.Label2 = New System.Windows.Forms.Label With {.Text = "新密码", .Location = New Point(16, 58), .AutoSize = True}
        Me.txtNewPW = New System.Windows.Forms.TextBox With {.PasswordChar = "*"c, .Location = New Point(90, 54), .Size = New Size(160, 20)}
        Me.Label3 = New System.Windows.Forms.Label With {.Text = "确认密码", .Location = New Point(16, 90), .AutoSize = True}
        Me.txtPWRE = New System.Windows.Forms.TextBox With {.PasswordChar = "*"c, .Location = New Point(90, 86), .Size = New Size(160, 20)}
        Me.GroupBox1.Controls.AddRange(New Control() {Label1, txtYMM, Label2, txtNewPW, Label3, txtPWRE})
        Me.btnSave = New System.Windows.Forms.Button With {.Text = "保存", .Location = New Point(110, 146), .Size = New Size(75, 26)}
        Me.btnClose = New System.Windows.Forms.Button With {.Text = "关闭", .Location = New Point(200, 146), .Size = New Size(75, 26)}
        Me.Controls.AddRange(New Control() {GroupBox1, btnSave, btnClose})
        Me.ClientSize = New System.Drawing.Size(300, 185)
        Me.Text = "修改密码"
    End Sub
End Class
