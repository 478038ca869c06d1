<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCPSZ
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        mDispose(disposing, components)
        MdlIni.IniUnique(MdlStart.Ini只运行一个程序, False)
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtZL As System.Windows.Forms.TextBox
    Friend WithEvents gbInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtPY As System.Windows.Forms.TextBox
    Friend WithEvents txtMC As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtBM As System.Windows.Forms.TextBox
    Friend WithEvents lblPY As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents cboStop As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtHH As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBarCode As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSL As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboDW As System.Windows.Forms.ComboBox
    Friend WithEvents txtDJ As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtGG As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstPY As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbBrush As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtHD As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtRZ As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator

    Private Sub InitializeComponent()
        Me.tsbEdit = New ToolStripButton With {.Text = "修改"}
        Me.tsbBrush = New ToolStripButton With {.Text = "刷新"}
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.ToolStrip1 = New ToolStrip
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbEdit, Me.tsbBrush, Me.tsbClose})
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.lblID = New Label With {.Text = "编码", .Location = New Point(10, 25), .AutoSize = True}
        Me.txtBM = New TextBox With {.Location = New Point(50, 22), .Width = 100}
        Me.lblName = New Label With {.Text = "名称", .Location = New Point(170, 25), .AutoSize = True}
        Me.txtMC = New TextBox With {.Location = New Point(210, 22), .Width = 140}
        Me.lblPY = New Label With {.Text = "拼音", .Location = New Point(370, 25), .AutoSize = True}
        Me.txtPY = New TextBox With {.Location = New Point(410, 22), .Width = 100}
        Me.Label1 = New Label With {.Text = "规格", .Location = New Point(10, 57), .AutoSize = True}
        Me.txtGG = New TextBox With {.Location = New Point(50, 54), .Width = 100}
        Me.Label7 = New Label With {.Text = "单位", .Location = New Point(170, 57), .AutoSize = True}
        Me.cboDW = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDown, .Location = New Point(210, 54), .Width = 80}
        Me.Label8 = New Label With {.Text = "单价", .Location = New Point(370, 57), .AutoSize = True}
        Me.txtDJ = New TextBox With {.Location = New Point(410, 54), .Width = 100}
        Me.btnSave = New Button With {.Text = "保存", .Location = New Point(540, 52)}
        Me.gbInfo = New GroupBox With {.Text = "产品信息", .Dock = DockStyle.Bottom, .Height = 90}
        Me.gbInfo.Controls.AddRange(New Control() {Me.lblID, Me.txtBM, Me.lblName, Me.txtMC, Me.lblPY, Me.txtPY, Me.Label1, Me.txtGG, Me.Label7, Me.cboDW, Me.Label8, Me.txtDJ, Me.btnSave})
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.gbInfo, Me.ToolStrip1})
        Me.ClientSize = New Size(720, 450)
        Me.Text = "产品设置"
    End Sub
End Class
