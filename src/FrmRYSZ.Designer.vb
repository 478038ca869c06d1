<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRYSZ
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

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtXM As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtBM As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtPY As System.Windows.Forms.TextBox
    Friend WithEvents lblPY As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents cboBM As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtGZ As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabInfo As System.Windows.Forms.TabControl
    Friend WithEvents TabJBXX As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtJTZZ As System.Windows.Forms.TextBox
    Friend WithEvents cboZZZT As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboXLXX As System.Windows.Forms.ComboBox
    Friend WithEvents dtpRZSJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboRYGW As System.Windows.Forms.ComboBox
    Friend WithEvents dtpCSRQ As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboXB As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSFZH As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstFind As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents cboHY As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tsCZ As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView

    Private Sub InitializeComponent()
        Me.tsbAdd = New ToolStripButton With {.Text = "增加"}
        Me.tsbEdit = New ToolStripButton With {.Text = "修改"}
        Me.tsbDel = New ToolStripButton With {.Text = "删除"}
        Me.tsCZ = New ToolStripDropDownButton With {.Text = "具体操作"}
        Me.tsCZ.DropDownItems.Add("自定义查找")
        Me.tsCZ.DropDownItems.Add("自定义查询")
        Me.ToolStripLabel1 = New ToolStripLabel With {.Text = "查找:", .Visible = False}
        Me.tstFind = New ToolStripTextBox With {.Visible = False}
        Me.tstFind.TextBox.MinimumSize = New Size(100, 0)
        Me.tsbFind = New ToolStripButton With {.Text = "快速查找"}
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.ToolStrip1 = New ToolStrip
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbAdd, Me.tsbEdit, Me.tsbDel, Me.tsCZ, Me.ToolStripLabel1, Me.tstFind, Me.tsbFind, Me.tsbClose})
        Me.TreeView1 = New TreeView With {.Dock = DockStyle.Left, .Width = 180}
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .ColumnHeadersHeight = 32}
        Me.lblID = New Label With {.Text = "编码", .Location = New Point(10, 25), .AutoSize = True}
        Me.txtBM = New TextBox With {.ReadOnly = True, .Location = New Point(50, 22), .Width = 100}
        Me.lblName = New Label With {.Text = "姓名", .Location = New Point(170, 25), .AutoSize = True}
        Me.txtXM = New TextBox With {.ReadOnly = True, .Location = New Point(210, 22), .Width = 100}
        Me.lblPY = New Label With {.Text = "拼音", .Location = New Point(330, 25), .AutoSize = True}
        Me.txtPY = New TextBox With {.ReadOnly = True, .Location = New Point(370, 22), .Width = 100}
        Me.Label4 = New Label With {.Text = "条码", .Location = New Point(490, 25), .AutoSize = True}
        Me.txtBarcode = New TextBox With {.ReadOnly = True, .Location = New Point(530, 22), .Width = 120}
        Me.Label2 = New Label With {.Text = "部门", .Location = New Point(10, 25), .AutoSize = True}
        Me.cboBM = New ComboBox With {.Location = New Point(50, 22), .Width = 120}
        Me.Label1 = New Label With {.Text = "岗位", .Location = New Point(190, 25), .AutoSize = True}
        Me.cboRYGW = New ComboBox With {.Location = New Point(230, 22), .Width = 120}
        Me.Label13 = New Label With {.Text = "婚姻", .Location = New Point(370, 25), .AutoSize = True}
        Me.cboHY = New ComboBox With {.Location = New Point(410, 22), .Width = 100}
        Me.GroupBox1 = New GroupBox With {.Enabled = False, .Location = New Point(10, 52), .Size = New Size(530, 58)}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label2, Me.cboBM, Me.Label1, Me.cboRYGW, Me.Label13, Me.cboHY})
        Me.btnSave = New Button With {.Text = "保存", .Enabled = False, .Location = New Point(560, 70)}
        Me.btnClose = New Button With {.Text = "取消", .Enabled = False, .Location = New Point(650, 70)}
        Me.GroupBox2 = New GroupBox With {.Text = "人员信息", .Dock = DockStyle.Bottom, .Height = 120}
        Me.GroupBox2.Controls.AddRange(New Control() {Me.lblID, Me.txtBM, Me.lblName, Me.txtXM, Me.lblPY, Me.txtPY, Me.Label4, Me.txtBarcode, Me.GroupBox1, Me.btnSave, Me.btnClose})
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.TreeView1, Me.GroupBox2, Me.ToolStrip1})
        Me.ClientSize = New Size(800, 520)
        Me.Text = "人员设置"
    End Sub
End Class
