<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDY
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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents txtPY As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView

    Private Sub InitializeComponent()
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AllowUserToAddRows = False}
        Me.Panel1 = New System.Windows.Forms.Panel With {.Dock = DockStyle.Top, .Height = 40}
        Me.Label1 = New System.Windows.Forms.Label With {.Text = "拼音/编码", .Location = New Point(10, 13), .AutoSize = True}
        Me.txtPY = New System.Windows.Forms.TextBox With {.Location = New Point(80, 9), .Size = New Size(160, 20)}
        Me.btnEnter = New System.Windows.Forms.Button With {.Text = "确定", .Location = New Point(255, 7), .Size = New Size(75, 26)}
        Me.Panel1.Controls.AddRange(New Control() {Label1, txtPY, btnEnter})
        Me.Controls.Add(Me.dgvInfo)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.ClientSize = New System.Drawing.Size(560, 360)
        Me.Text = "资料调用"
    End Sub
End Class
