<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmZDY
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboZD As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNR As System.Windows.Forms.TextBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView

    Private Sub InitializeComponent()
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Me.Panel1 = New System.Windows.Forms.Panel With {.Dock = DockStyle.Top, .Height = 40}
        Me.Label1 = New System.Windows.Forms.Label With {.Text = "字段", .Location = New Point(10, 13), .AutoSize = True}
        Me.cboZD = New System.Windows.Forms.ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(50, 9), .Size = New Size(120, 20)}
        Me.Label2 = New System.Windows.Forms.Label With {.Text = "内容", .Location = New Point(185, 13), .AutoSize = True}
        Me.txtNR = New System.Windows.Forms.TextBox With {.Location = New Point(225, 9), .Size = New Size(150, 20)}
        Me.btnFind = New System.Windows.Forms.Button With {.Text = "查询", .Location = New Point(390, 7), .Size = New Size(75, 26)}
        Me.btnClose = New System.Windows.Forms.Button With {.Text = "关闭", .Location = New Point(475, 7), .Size = New Size(75, 26)}
        Me.Panel1.Controls.AddRange(New Control() {Label1, cboZD, Label2, txtNR, btnFind, btnClose})
        Me.Controls.Add(Me.dgvInfo)
        Me.Controls.Add(Me.Panel1)
        Me.AcceptButton = Me.btnFind
        Me.CancelButton = Me.btnClose
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Text = "自定义查询"
    End Sub
End Class
