<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmWLDW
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

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslZT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtPY As System.Windows.Forms.TextBox
    Friend WithEvents lblPY As System.Windows.Forms.Label
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents lblZT As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtDWCM As System.Windows.Forms.TextBox
    Friend WithEvents txtDWBH As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents cboJGDJ As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtLXR As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSH As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboDQ As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboLX As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtJM As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtBZ As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents nudHHBL As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudHHTS As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtKHYH As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkBHDZ As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtYHZH As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tsbBrush As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstPY As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator

    Private Sub InitializeComponent()
        Me.tsbEdit = New ToolStripButton With {.Text = "修改"}
        Me.ToolStripLabel1 = New ToolStripLabel With {.Text = "拼音:"}
        Me.tstPY = New ToolStripTextBox
        Me.tstPY.TextBox.MinimumSize = New Size(100, 0)
        Me.tsbFind = New ToolStripButton With {.Text = "查找"}
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.ToolStrip1 = New ToolStrip
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbEdit, Me.ToolStripLabel1, Me.tstPY, Me.tsbFind, Me.tsbClose})
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.lblID = New Label With {.Text = "编号", .Location = New Point(10, 13), .AutoSize = True}
        Me.txtDWBH = New TextBox With {.Location = New Point(60, 10), .Width = 100}
        Me.lblName = New Label With {.Text = "名称", .Location = New Point(180, 13), .AutoSize = True}
        Me.txtDWCM = New TextBox With {.Location = New Point(230, 10), .Width = 160}
        Me.lblPY = New Label With {.Text = "拼音", .Location = New Point(410, 13), .AutoSize = True}
        Me.txtPY = New TextBox With {.Location = New Point(460, 10), .Width = 100}
        Me.Label2 = New Label With {.Text = "类型", .Location = New Point(10, 45), .AutoSize = True}
        Me.cboLX = New ComboBox With {.Location = New Point(60, 42), .Width = 100}
        Me.cboLX.Items.AddRange(New Object() {"客户", "供应商"})
        Me.Label5 = New Label With {.Text = "联系人", .Location = New Point(180, 45), .AutoSize = True}
        Me.txtLXR = New TextBox With {.Location = New Point(230, 42), .Width = 100}
        Me.lblTel = New Label With {.Text = "电话", .Location = New Point(410, 45), .AutoSize = True}
        Me.txtTel = New TextBox With {.Location = New Point(460, 42), .Width = 100}
        Me.btnSave = New Button With {.Text = "保存", .Location = New Point(590, 8)}
        Me.btnClose = New Button With {.Text = "关闭", .Location = New Point(590, 40)}
        Me.Panel1 = New Panel With {.Dock = DockStyle.Bottom, .Height = 75}
        Me.Panel1.Controls.AddRange(New Control() {Me.lblID, Me.txtDWBH, Me.lblName, Me.txtDWCM, Me.lblPY, Me.txtPY, Me.Label2, Me.cboLX, Me.Label5, Me.txtLXR, Me.lblTel, Me.txtTel, Me.btnSave, Me.btnClose})
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.Panel1, Me.ToolStrip1})
        Me.ClientSize = New Size(700, 450)
        Me.Text = "往来单位"
    End Sub
End Class
