<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmQXFP
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents clbList As System.Windows.Forms.CheckedListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter

    Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox With {.Text = "用户", .Dock = DockStyle.Fill}
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.GroupBox2.Controls.Add(Me.dgvInfo)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox With {.Text = "权限", .Dock = DockStyle.Right, .Width = 220}
        Me.clbList = New System.Windows.Forms.CheckedListBox With {.Dock = DockStyle.Fill}
        Me.GroupBox1.Controls.Add(Me.clbList)
        Me.Panel2 = New System.Windows.Forms.Panel With {.Dock = DockStyle.Bottom, .Height = 40}
        Me.btnClose = New System.Windows.Forms.Button With {.Text = "关闭", .Location = New Point(480, 7), .Size = New Size(75, 26)}
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.ClientSize = New System.Drawing.Size(580, 360)
        Me.Text = "权限分配"
    End Sub
End Class
