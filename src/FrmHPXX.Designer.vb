<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHPXX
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

    Friend WithEvents Tools As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstPY As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbBrush As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tspDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents trvInfo As System.Windows.Forms.TreeView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents grpYD As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPY As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCD As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtGG As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtBM As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboLB As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cboDW As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSX As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtDX As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cboFL As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtSJ As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtHD As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtZL As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtRZ As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnQuitYD As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.tsbEdit = New ToolStripButton With {.Text = "修改"}
        Me.Tools = New ToolStrip
        Me.Tools.Items.Add(Me.tsbEdit)
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.btnClose = New Button With {.Text = "关闭", .Dock = DockStyle.Bottom}
        Me.Label2 = New Label With {.Text = "编码", .Location = New Point(10, 25), .AutoSize = True}
        Me.txtBM = New TextBox With {.Location = New Point(50, 22), .Width = 100}
        Me.Label3 = New Label With {.Text = "名称", .Location = New Point(170, 25), .AutoSize = True}
        Me.txtName = New TextBox With {.Location = New Point(210, 22), .Width = 140}
        Me.Label9 = New Label With {.Text = "拼音", .Location = New Point(370, 25), .AutoSize = True}
        Me.txtPY = New TextBox With {.Location = New Point(410, 22), .Width = 100}
        Me.Label7 = New Label With {.Text = "规格", .Location = New Point(10, 57), .AutoSize = True}
        Me.txtGG = New TextBox With {.Location = New Point(50, 54), .Width = 100}
        Me.Label4 = New Label With {.Text = "单位", .Location = New Point(170, 57), .AutoSize = True}
        Me.cboDW = New ComboBox With {.Location = New Point(210, 54), .Width = 80}
        Me.GroupBox5 = New GroupBox With {.Text = "货品信息", .Location = New Point(10, 15), .Size = New Size(530, 90)}
        Me.GroupBox5.Controls.AddRange(New Control() {Me.Label2, Me.txtBM, Me.Label3, Me.txtName, Me.Label9, Me.txtPY, Me.Label7, Me.txtGG, Me.Label4, Me.cboDW})
        Me.btnSave = New Button With {.Text = "保存", .Location = New Point(560, 30)}
        Me.btnQuitYD = New Button With {.Text = "取消", .Location = New Point(560, 70)}
        Me.grpYD = New GroupBox With {.Dock = DockStyle.Bottom, .Height = 115, .Visible = False}
        Me.grpYD.Controls.AddRange(New Control() {Me.GroupBox5, Me.btnSave, Me.btnQuitYD})
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.grpYD, Me.btnClose, Me.Tools})
        Me.ClientSize = New Size(700, 450)
        Me.Text = "货品信息"
    End Sub
End Class
