<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCPGX
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents grbCP As System.Windows.Forms.GroupBox
    Friend WithEvents grbInfo As System.Windows.Forms.GroupBox
    Friend WithEvents grbGX As System.Windows.Forms.GroupBox
    Friend WithEvents dgvCP As System.Windows.Forms.DataGridView
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents dgvGX As System.Windows.Forms.DataGridView
    Friend WithEvents btnAdd1 As System.Windows.Forms.Button
    Friend WithEvents btnAdd_all As System.Windows.Forms.Button
    Friend WithEvents btnDel1 As System.Windows.Forms.Button
    Friend WithEvents btnDel_all As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pnlCtrl As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents txtCP As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSum As System.Windows.Forms.Label
    Friend WithEvents pnlGL As System.Windows.Forms.Panel
    Friend WithEvents grbYL As System.Windows.Forms.GroupBox
    Friend WithEvents dgvYCL_SX As System.Windows.Forms.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents grbBCP As System.Windows.Forms.GroupBox
    Friend WithEvents dgvBCP_SX As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents grbCCBCP As System.Windows.Forms.GroupBox
    Friend WithEvents dgvBCP_CC As System.Windows.Forms.DataGridView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents grbCCCP As System.Windows.Forms.GroupBox
    Friend WithEvents dgvCP_CC As System.Windows.Forms.DataGridView
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnYLC_SX As System.Windows.Forms.Button
    Friend WithEvents txtYCL_SX As System.Windows.Forms.TextBox
    Friend WithEvents btnBCP_SX As System.Windows.Forms.Button
    Friend WithEvents txtBCP_SX As System.Windows.Forms.TextBox
    Friend WithEvents btnCP_CC As System.Windows.Forms.Button
    Friend WithEvents txtCP_CC As System.Windows.Forms.TextBox
    Friend WithEvents btnBCP_CC As System.Windows.Forms.Button
    Friend WithEvents txtBCP_CC As System.Windows.Forms.TextBox
    Friend WithEvents cmsYCL As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmDel_ycl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmClose_ycl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsBCP_SX As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmDel_SXBCP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmClose_SXBCP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsBCP_CC As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmDel_CCBCP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmClose_CCBCP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCP As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmDel_CP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmClose_CP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAdd_YCL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAdd_SXBCP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAdd_CP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAdd_CCBCP As System.Windows.Forms.ToolStripMenuItem

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tsmClose_CP = New ToolStripMenuItem With {.Text = "选定产品"}
        Me.cmsCP = New ContextMenuStrip(Me.components)
        Me.cmsCP.Items.Add(Me.tsmClose_CP)
        Me.dgvCP = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .ContextMenuStrip = Me.cmsCP}
        Me.grbCP = New GroupBox With {.Text = "产品", .Dock = DockStyle.Left, .Width = 260}
        Me.grbCP.Controls.Add(Me.dgvCP)
        Me.dgvGX = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Me.grbGX = New GroupBox With {.Text = "工序", .Dock = DockStyle.Top, .Height = 120}
        Me.grbGX.Controls.Add(Me.dgvGX)
        Me.tsmDel_ycl = New ToolStripMenuItem With {.Text = "删除"}
        Me.cmsYCL = New ContextMenuStrip(Me.components)
        Me.cmsYCL.Items.Add(Me.tsmDel_ycl)
        Me.dgvYCL_SX = New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ContextMenuStrip = Me.cmsYCL}
        Me.grbYL = New GroupBox With {.Text = "原材料", .Dock = DockStyle.Top, .Height = 120}
        Me.grbYL.Controls.Add(Me.dgvYCL_SX)
        Me.tsmDel_SXBCP = New ToolStripMenuItem With {.Text = "删除"}
        Me.cmsBCP_SX = New ContextMenuStrip(Me.components)
        Me.cmsBCP_SX.Items.Add(Me.tsmDel_SXBCP)
        Me.dgvBCP_SX = New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ContextMenuStrip = Me.cmsBCP_SX}
        Me.grbBCP = New GroupBox With {.Text = "投入半成品", .Dock = DockStyle.Top, .Height = 120}
        Me.grbBCP.Controls.Add(Me.dgvBCP_SX)
        Me.tsmDel_CCBCP = New ToolStripMenuItem With {.Text = "删除"}
        Me.cmsBCP_CC = New ContextMenuStrip(Me.components)
        Me.cmsBCP_CC.Items.Add(Me.tsmDel_CCBCP)
        Me.dgvBCP_CC = New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ContextMenuStrip = Me.cmsBCP_CC}
        Me.grbCCBCP = New GroupBox With {.Text = "产出半成品", .Dock = DockStyle.Fill}
        Me.grbCCBCP.Controls.Add(Me.dgvBCP_CC)
        Me.pnlGL = New Panel With {.Dock = DockStyle.Fill}
        Me.pnlGL.Controls.AddRange(New Control() {Me.grbCCBCP, Me.grbBCP, Me.grbYL})
        Me.btnClose = New Button With {.Text = "关闭", .Location = New Point(10, 15)}
        Me.GroupBox1 = New GroupBox With {.Dock = DockStyle.Bottom, .Height = 50}
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.Controls.AddRange(New Control() {Me.pnlGL, Me.grbGX, Me.grbCP, Me.GroupBox1})
        Me.ClientSize = New Size(900, 600)
        Me.Text = "产品工序"
    End Sub
End Class
