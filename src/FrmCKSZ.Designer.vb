<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCKSZ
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

    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tools As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtPY As System.Windows.Forms.TextBox
    Friend WithEvents gbSet As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblPY As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents cboLB As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Me.tsbEdit = New ToolStripButton With {.Text = "修改"}
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.Tools = New ToolStrip
        Me.Tools.Items.AddRange(New ToolStripItem() {Me.tsbEdit, Me.tsbClose})
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.lblID = New Label With {.Text = "编码", .Location = New Point(10, 25), .AutoSize = True}
        Me.txtID = New TextBox With {.Location = New Point(50, 22), .Width = 90}
        Me.lblName = New Label With {.Text = "名称", .Location = New Point(155, 25), .AutoSize = True}
        Me.txtName = New TextBox With {.Location = New Point(195, 22), .Width = 110}
        Me.lblPY = New Label With {.Text = "拼音", .Location = New Point(320, 25), .AutoSize = True}
        Me.txtPY = New TextBox With {.Location = New Point(360, 22), .Width = 90}
        Me.Label1 = New Label With {.Text = "类别", .Location = New Point(465, 25), .AutoSize = True}
        Me.cboLB = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDown, .Location = New Point(505, 22), .Width = 100}
        Me.cboLB.Items.AddRange(New Object() {"原料库", "半成品库", "成品库"})
        Me.btnSave = New Button With {.Text = "保存", .Location = New Point(620, 20)}
        Me.gbSet = New GroupBox With {.Text = "仓库信息", .Dock = DockStyle.Bottom, .Height = 60}
        Me.gbSet.Controls.AddRange(New Control() {Me.lblID, Me.txtID, Me.lblName, Me.txtName, Me.lblPY, Me.txtPY, Me.Label1, Me.cboLB, Me.btnSave})
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.gbSet, Me.Tools})
        Me.ClientSize = New Size(720, 420)
        Me.Text = "仓库设置"
    End Sub
End Class
