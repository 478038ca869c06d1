<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReg
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        GC.SuppressFinalize(Me)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnReg As System.Windows.Forms.Button
    Friend WithEvents txtDWMC As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblFWXH As System.Windows.Forms.Label
    Friend WithEvents lblDWMC As System.Windows.Forms.Label
    Friend WithEvents txtXLH As System.Windows.Forms.TextBox
    Friend WithEvents lblGP As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblReg As System.Windows.Forms.Label
    Friend WithEvents txtReg As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnReturn As System.Windows.Forms.Button
    Friend WithEvents lblKey As System.Windows.Forms.Label
    Friend WithEvents btnInfo As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.lblDWMC = New System.Windows.Forms.Label With {.Text = "单位名称", .Location = New Point(20, 24), .AutoSize = True}
        Me.txtDWMC = New System.Windows.Forms.TextBox With {.Location = New Point(100, 20), .Size = New Size(240, 20)}
        Me.lblFWXH = New System.Windows.Forms.Label With {.Text = "序列号", .Location = New Point(20, 58), .AutoSize = True}
        Me.txtXLH = New System.Windows.Forms.TextBox With {.Location = New Point(100, 54), .Size = New Size(240, 20)}
        Me.btnInfo = New System.Windows.Forms.Button With {.Text = "输入授权码", .Location = New Point(100, 90), .Size = New Size(100, 26)}
        Me.lblInfo = New System.Windows.Forms.Label With {.Text = "请输入供应商提供的授权码", .Location = New Point(20, 128), .AutoSize = True, .Visible = False}
        Me.lblReg = New System.Windows.Forms.Label With {.Text = "授权码:", .Location = New Point(20, 158), .AutoSize = True, .Visible = False}
        Me.txtReg = New System.Windows.Forms.TextBox With {.Location = New Point(100, 154), .Size = New Size(240, 20), .Visible = False}
        Me.btnReg = New System.Windows.Forms.Button With {.Text = "注册", .Location = New Point(100, 190), .Size = New Size(75, 26), .Visible = False}
        Me.btnReturn = New System.Windows.Forms.Button With {.Text = "返回", .Location = New Point(183, 190), .Size = New Size(75, 26), .Visible = False}
        Me.btnClose = New System.Windows.Forms.Button With {.Text = "退出", .Location = New Point(266, 190), .Size = New Size(75, 26), .Visible = False}
        Me.Controls.AddRange(New Control() {lblDWMC, txtDWMC, lblFWXH, txtXLH, btnInfo, lblInfo, lblReg, txtReg, btnReg, btnReturn, btnClose})
        Me.ClientSize = New System.Drawing.Size(370, 235)
        Me.Text = "软件注册"
    End Sub
End Class
