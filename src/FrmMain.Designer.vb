<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MenuInfo As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmGZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmJCSZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmJGLB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCPSZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmRYSZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmJGMX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSJLR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbJJLR As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRBB As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCPSZ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbRYSZ As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbJGMX As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tls7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents stsZT As System.Windows.Forms.StatusStrip
    Friend WithEvents tslInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslReg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslZT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslUnit As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimerNow As System.Windows.Forms.Timer
    Friend WithEvents tsmQXFP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmYHGL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmBZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmRJZC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tls1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TimeJM As System.Windows.Forms.Timer
    Friend WithEvents tls8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmSJBF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmGRJJ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmBYGZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmXGMM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmBHGYY As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tls6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmBMSZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmYBB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tls4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmGRHZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmRBB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tls3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmJJGZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tls2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmLRJL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmJSGZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmJSJL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmGZSZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tls5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmQTGZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmXMCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCSH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbQJLR As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCPGX As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmCPGX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmJJKJ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmCPCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmBHGCP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCPMX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmMPCKCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmWindows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSPPP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCZPP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPLTB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmSJZD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmYLGL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmDDRK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmYLRKCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmYLCKCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmYLKC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmYLXQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmDGYL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCPGL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmDDFH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmRKCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmFHCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmCPKC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmDDGL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmXSDD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmXSDDGL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCGGL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCGYS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCGKD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmBCPRKCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmBCPCKCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmBCPKC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCPYL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmHPXX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCKSZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmWLDW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabLeft As System.Windows.Forms.TabControl
    Friend WithEvents TabDDGL As System.Windows.Forms.TabPage
    Friend WithEvents trvDD As System.Windows.Forms.TreeView
    Friend WithEvents TabCGGL As System.Windows.Forms.TabPage
    Friend WithEvents trvCG As System.Windows.Forms.TreeView
    Friend WithEvents TabYLGL As System.Windows.Forms.TabPage
    Friend WithEvents trvYL As System.Windows.Forms.TreeView
    Friend WithEvents TabBCP As System.Windows.Forms.TabPage
    Friend WithEvents trvBCP As System.Windows.Forms.TreeView
    Friend WithEvents TabJJGL As System.Windows.Forms.TabPage
    Friend WithEvents trvJJ As System.Windows.Forms.TreeView
    Friend WithEvents TabCPGL As System.Windows.Forms.TabPage
    Friend WithEvents trvCP As System.Windows.Forms.TreeView
    Friend WithEvents TabJCSZ As System.Windows.Forms.TabPage
    Friend WithEvents trvGL As System.Windows.Forms.TreeView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmDataSet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmBCPRK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmYLRK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmMPCK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmGXRBB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmNYTJB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmYLCK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmXMHS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCPRK, tsmCCBS, tsmCPTK, tsmCPTKCX, tsmYWZD, tsmDY As System.Windows.Forms.ToolStripMenuItem

    Private Function MI(ByVal strText As String, Optional ByVal strForm As String = Nothing) As ToolStripMenuItem
        Return New ToolStripMenuItem(strText) With {.Tag = strForm}
    End Function

    Private Function MT(ByVal strText As String, ByVal ParamArray items() As ToolStripItem) As ToolStripMenuItem
        MT = MI(strText)
        MT.DropDownItems.AddRange(items)
    End Function

    Private Sub Tree(ByVal tab As TabPage, ByVal strText As String, ByVal trv As TreeView, ByVal tsm As ToolStripMenuItem)
        tab.Text = strText
        Dim root As TreeNode = trv.Nodes.Add(tsm.Text)
        For Each it As ToolStripItem In tsm.DropDownItems
            root.Nodes.Add(New TreeNode(it.Text) With {.Tag = it.Tag})
        Next
        root.Expand()
        tab.Controls.Add(trv)
        TabLeft.TabPages.Add(tab)
    End Sub

    Private Sub InitializeComponent()
        Me.tsmXSDD = MI("销售订单", "FrmXSDD") : Me.tsmXSDDGL = MI("销售订单管理", "FrmXSDDGL")
        Me.tsmDDGL = MT("订单管理", tsmXSDD, tsmXSDDGL)
        Me.tsmCGKD = MI("采购开单", "FrmCGKD") : Me.tsmCGYS = MI("采购验收", "FrmCGYSD")
        Me.tsmCGGL = MT("采购管理", tsmCGKD, tsmCGYS)
        Me.tsmDDRK = MI("订单入库", "FrmDDRK") : Me.tsmYLCK = MI("原料出库", "FrmYLCK") : Me.tsmMPCK = MI("毛坯出库", "FrmMPCK")
        Me.tsmYLRKCX = MI("原料入库查询", "FrmYLRKCX") : Me.tsmYLCKCX = MI("原料出库查询", "FrmYLCKCX")
        Me.tsmMPCKCX = MI("毛坯出库查询", "FrmMPCKCX") : Me.tsmYLXQ = MI("原料效期", "FrmYLYXQ")
        Me.tsmYLGL = MT("原料管理", tsmDDRK, tsmYLCK, tsmMPCK, tsmYLRKCX, tsmYLCKCX, tsmMPCKCX, tsmYLXQ)
        Me.tsmBCPRK = MI("半成品入库", "FrmBCPRK") : Me.tsmBCPRKCX = MI("半成品入库查询", "FrmBCPRKCX")
        Me.tsmBCPCKCX = MI("半成品出库查询", "FrmBCPCKCX") : Me.tsmBCPKC = MI("半成品库存", "FrmBCPKC")
        Me.ToolStripMenuItem7 = MT("半成品管理", tsmBCPRK, tsmBCPRKCX, tsmBCPCKCX, tsmBCPKC)
        Me.tsmSJLR = MI("数据录入", "FrmJJLR") : Me.tsmJJKJ = MI("快捷录入", "FrmKJLR") : Me.tsmJSGZ = MI("计时工资", "FrmJSLR")
        Me.tsmQTGZ = MI("其他工资", "FrmQTGZ") : Me.tsmLRJL = MI("录入记录", "FrmLRCX") : Me.tsmJSJL = MI("计时记录", "FrmJSCX")
        Me.tsmJJGZ = MI("计件工资", "FrmJJGZ") : Me.tsmBYGZ = MI("本月工资", "FrmYGZ") : Me.tsmGRJJ = MI("个人计件", "FrmGRMX")
        Me.tsmGRHZ = MI("个人汇总", "FrmGRHZ")
        Me.tsmGZ = MT("工资管理", tsmSJLR, tsmJJKJ, tsmJSGZ, tsmQTGZ, tsmLRJL, tsmJSJL, tsmJJGZ, tsmBYGZ, tsmGRJJ, tsmGRHZ)
        Me.tsmCPRK = MI("产品入库", "FrmCPRK") : Me.tsmCCBS = MI("产品出库", "FrmCCBS") : Me.tsmCPTK = MI("产品退库", "FrmCPTK")
        Me.tsmDDFH = MI("订单发货", "FrmDDFH") : Me.tsmRKCX = MI("入库查询", "FrmCPRKCX") : Me.tsmFHCX = MI("发货查询", "FrmFHDCX")
        Me.tsmCPTKCX = MI("退库查询", "FrmCPTKCX") : Me.tsmCPKC = MI("产品库存", "FrmCPKC")
        Me.tsmCPGL = MT("产品管理", tsmCPRK, tsmCCBS, tsmCPTK, tsmDDFH, tsmRKCX, tsmFHCX, tsmCPTKCX, tsmCPKC)
        Me.tsmBMSZ = MI("部门设置", "FrmBMSZ") : Me.tsmRYSZ = MI("人员设置", "FrmRYSZ") : Me.tsmCPSZ = MI("产品设置", "FrmCPSZ")
        Me.tsmCPGX = MI("产品工序", "FrmCPGX") : Me.tsmCPYL = MI("产品原料", "FrmCPYL") : Me.tsmJGLB = MI("价格类别", "FrmJGLB")
        Me.tsmJGMX = MI("价格明细", "FrmJGMX") : Me.tsmGZSZ = MI("工资设置", "FrmGZXM") : Me.tsmBHGYY = MI("不合格原因", "FrmBHGYY")
        Me.tsmCKSZ = MI("仓库设置", "FrmCKSZ") : Me.tsmHPXX = MI("货品信息", "FrmHPXX") : Me.tsmWLDW = MI("往来单位", "FrmWLDW")
        Me.tsmSJZD = MI("数据字典", "FrmSJZD") : Me.tsmYHGL = MI("用户管理", "FrmUser") : Me.tsmQXFP = MI("权限分配", "FrmQXFP")
        Me.tsmXGMM = MI("修改密码", "FrmXGMM") : Me.tsmOption = MI("选项", "FrmOption") : Me.tsmSJBF = MI("数据备份", "FrmBakUp")
        Me.tsmJCSZ = MT("基础设置", tsmBMSZ, tsmRYSZ, tsmCPSZ, tsmCPGX, tsmCPYL, tsmJGLB, tsmJGMX, tsmGZSZ, tsmBHGYY, tsmCKSZ, tsmHPXX, tsmWLDW, tsmSJZD, tsmYHGL, tsmQXFP, tsmXGMM, tsmOption, tsmSJBF)
        Me.tsmRBB = MI("日报表", "FrmRBB") : Me.tsmYBB = MI("月报表", "FrmYBB") : Me.tsmGXRBB = MI("工序日报表", "FrmGXRBB")
        Me.tsmNYTJB = MI("年月统计表", "FrmNYTJB") : Me.tsmCPCX = MI("产品查询", "FrmCPCX") : Me.tsmCPMX = MI("产品明细", "FrmCPMX")
        Me.tsmBHGCP = MI("不合格产品", "FrmBHGCX") : Me.tsmXMCX = MI("项目查询", "FrmXMCX") : Me.tsmXMHS = MI("项目核算", "FrmXMHS")
        Me.tsmYWZD = MI("业务帐单", "FrmYWZD") : Me.tsmDY = MI("资料调用", "FrmDY")
        Me.tsmCX = MT("查询统计", tsmRBB, tsmYBB, tsmGXRBB, tsmNYTJB, tsmCPCX, tsmCPMX, tsmBHGCP, tsmXMCX, tsmXMHS, tsmYWZD, tsmDY)
        Me.tsmCD = MI("层叠") : Me.tsmSPPP = MI("水平平铺") : Me.tsmCZPP = MI("垂直平铺") : Me.tsmPLTB = MI("排列图标")
        Me.tsmWindows = MT("窗口", tsmCD, tsmSPPP, tsmCZPP, tsmPLTB)
        Me.tsmRJZC = MI("软件注册", "FrmReg") : Me.tsmAbout = MI("关于", "AboutBox1")
        Me.tsmHelp = MT("帮助", tsmRJZC, tsmAbout)
        Me.MenuInfo = New MenuStrip With {.MdiWindowListItem = tsmWindows}
        Me.MenuInfo.Items.AddRange(New ToolStripItem() {tsmDDGL, tsmCGGL, tsmYLGL, ToolStripMenuItem7, tsmGZ, tsmCPGL, tsmJCSZ, tsmCX, tsmWindows, tsmHelp})
        Me.tsbJJLR = New ToolStripButton("计件录入") : Me.tsbRBB = New ToolStripButton("日报表") : Me.tsbCPSZ = New ToolStripButton("产品设置")
        Me.tsbRYSZ = New ToolStripButton("人员设置") : Me.tsbJGMX = New ToolStripButton("价格明细") : Me.tsbQJLR = New ToolStripButton("快捷录入")
        Me.tsbCPGX = New ToolStripButton("产品工序") : Me.tsbExit = New ToolStripButton("退出")
        Me.Tools = New ToolStrip
        Me.Tools.Items.AddRange(New ToolStripItem() {tsbJJLR, tsbRBB, tsbCPSZ, tsbRYSZ, tsbJGMX, tsbQJLR, tsbCPGX, tsbExit})
        Me.tslUnit = New ToolStripStatusLabel("单位:")
        Me.stsZT = New StatusStrip
        Me.stsZT.Items.Add(tslUnit)
        Me.TabLeft = New TabControl With {.Dock = DockStyle.Left, .Width = 180}
        Me.TabDDGL = New TabPage : Me.TabCGGL = New TabPage : Me.TabYLGL = New TabPage : Me.TabBCP = New TabPage
        Me.TabJJGL = New TabPage : Me.TabCPGL = New TabPage : Me.TabJCSZ = New TabPage
        Me.trvDD = New TreeView With {.Dock = DockStyle.Fill} : Me.trvCG = New TreeView With {.Dock = DockStyle.Fill}
        Me.trvYL = New TreeView With {.Dock = DockStyle.Fill} : Me.trvBCP = New TreeView With {.Dock = DockStyle.Fill}
        Me.trvJJ = New TreeView With {.Dock = DockStyle.Fill} : Me.trvCP = New TreeView With {.Dock = DockStyle.Fill}
        Me.trvGL = New TreeView With {.Dock = DockStyle.Fill}
        Tree(TabDDGL, "订单管理", trvDD, tsmDDGL) : Tree(TabCGGL, "采购管理", trvCG, tsmCGGL) : Tree(TabYLGL, "原料管理", trvYL, tsmYLGL)
        Tree(TabBCP, "半成品管理", trvBCP, ToolStripMenuItem7) : Tree(TabJJGL, "计件管理", trvJJ, tsmGZ)
        Tree(TabCPGL, "产品管理", trvCP, tsmCPGL) : Tree(TabJCSZ, "基础设置", trvGL, tsmJCSZ)
        Me.IsMdiContainer = True
        Me.Controls.Add(Me.TabLeft)
        Me.Controls.Add(Me.stsZT)
        Me.Controls.Add(Me.Tools)
        Me.Controls.Add(Me.MenuInfo)
        Me.MainMenuStrip = Me.MenuInfo
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.WindowState = FormWindowState.Maximized
        Me.Text = "企业管理系统"
    End Sub
End Class
