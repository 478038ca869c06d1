Imports System.Data.SqlClient
Imports System.Management
Partial Public Class FrmMain
    Private db As DataBase
    Private ak As DataView
    Private notifier As DeviceNotify
    Private textA, textB As String

    ''' <summary>
    ''' Runs once, before the first FrmMain is created or any shared member is used. If it throws,
    ''' the type cannot be initialised and no FrmMain can be created afterwards.
    ''' </summary>
    Shared Sub New()
        MdlIni.Startup()
    End Sub

    ''' <summary>
    ''' Each open child window gets its own closing events first, and if any child cancels, this
    ''' form stays open.
    ''' </summary>
    Private Sub CloseItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' The toolbar buttons pass no sender or event data on, so the menu handlers they call must not
    ''' read their arguments.
    ''' </summary>
    Private Sub tsbJJLR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbJJLR.Click
        ' This toolbar button opens FrmJJLR, the same window as the tsmSJLR menu item, by calling
        ' that handler directly.
        tsmSJLR_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbRBB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRBB.Click
        tsmRBB_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbCPSZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCPSZ.Click
        tsmCPSZ_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbRYSZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRYSZ.Click
        tsmRYSZ_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbJGMX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbJGMX.Click
        tsmJGMX_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbQJLR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbQJLR.Click
        ' This button goes through the tsmJJKJ handler, so it opens FrmKJLR, not a form named
        ' after the button.
        tsmJJKJ_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbCPGX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCPGX.Click
        tsmCPGX_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' LayoutMdi only moves this form's child windows and does nothing when none are open.
    ''' </summary>
    Private Sub Cascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCD.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSPPP.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub TileVertical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCZPP.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    ''' <summary>
    ''' Only minimized child windows are lined up; the others keep their place.
    ''' </summary>
    Private Sub ArrangeIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmPLTB.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    ''' <summary>
    ''' A tree node and its menu item call the same opener (OpenDDGL and the others), so a change
    ''' there affects both routes.
    ''' </summary>
    Private Sub trvDD_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvDD.AfterSelect
        OpenDDGL()
    End Sub

    Private Sub trvCG_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvCG.AfterSelect
        OpenCGGL()
    End Sub

    Private Sub trvYL_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvYL.AfterSelect
        OpenYLGL()
    End Sub

    Private Sub trvBCP_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvBCP.AfterSelect
        OpenBCP()
    End Sub

    Private Sub trvJJ_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvJJ.AfterSelect
        OpenJJGL()
    End Sub

    Private Sub trvCP_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvCP.AfterSelect
        OpenCPGL()
    End Sub

    Private Sub trvGL_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvGL.AfterSelect
        ' The trvGL tree belongs to the TabJCSZ page, so a selection here goes through OpenJCSZ.
        OpenJCSZ()
    End Sub

    Private Sub tsmCPGL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCPGL.Click
        OpenCPGL()
    End Sub

    Private Sub tsmDDGL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDDGL.Click
        OpenDDGL()
    End Sub

    Private Sub tsmCGGL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCGGL.Click
        OpenCGGL()
    End Sub

    Private Sub tsmYLGL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmYLGL.Click
        OpenYLGL()
    End Sub

    ''' <summary>
    ''' This menu item and a selection in the trvBCP tree both go through OpenBCP.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        OpenBCP()
    End Sub

    Private Sub tsmGZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmGZ.Click
        OpenJJGL()
    End Sub

    Private Sub tsmJCSZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmJCSZ.Click
        OpenJCSZ()
    End Sub

    ''' <summary>
    ''' Each menu item passes a fixed form class name to OpenChild. Renaming one of these form
    ''' classes means changing the string here too, because the name is only checked when the item
    ''' is clicked.
    ''' </summary>
    Private Sub tsmSJLR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmSJLR.Click
        OpenChild("FrmJJLR")
    End Sub

    Private Sub tsmRBB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmRBB.Click
        OpenChild("FrmRBB")
    End Sub

    Private Sub tsmCPSZ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmCPSZ.Click
        OpenChild("FrmCPSZ")
    End Sub

    Private Sub tsmRYSZ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmRYSZ.Click
        OpenChild("FrmRYSZ")
    End Sub

    Private Sub tsmJGMX_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmJGMX.Click
        OpenChild("FrmJGMX")
    End Sub

    Private Sub tsmJJKJ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmJJKJ.Click
        OpenChild("FrmKJLR")
    End Sub

    Private Sub tsmCPGX_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmCPGX.Click
        OpenChild("FrmCPGX")
    End Sub

    ''' <summary>
    ''' Each of these openers ties a left-panel tab to the tree it contains. The tree and menu
    ''' handlers above share them, so changing a pairing here changes both routes.
    ''' </summary>
    Private Sub OpenDDGL()
        OpenNode(TabDDGL, trvDD)
    End Sub

    Private Sub OpenCGGL()
        OpenNode(TabCGGL, trvCG)
    End Sub

    Private Sub OpenYLGL()
        OpenNode(TabYLGL, trvYL)
    End Sub

    Private Sub OpenBCP()
        OpenNode(TabBCP, trvBCP)
    End Sub

    Private Sub OpenJJGL()
        OpenNode(TabJJGL, trvJJ)
    End Sub

    Private Sub OpenCPGL()
        OpenNode(TabCPGL, trvCP)
    End Sub

    Private Sub OpenJCSZ()
        OpenNode(TabJCSZ, trvGL)
    End Sub

    ''' <summary>
    ''' Switches the left panel to the given tab, then opens the form named by the tree's selected
    ''' node. From AfterSelect, that is the node just chosen. From a menu item, it is whatever node
    ''' was last selected in that tree, so the menu can reopen the previous form or, with no
    ''' selection, only show the tab.
    ''' </summary>
    Private Sub OpenNode(ByVal tab As TabPage, ByVal trv As TreeView)
        TabLeft.SelectedTab = tab
        ' Nodes with no Tag open nothing, so only nodes whose Tag holds a form class name act as
        ' links. Any other Tag text reaches OpenChild and must still name a Form class in this
        ' namespace.
        If trv.SelectedNode IsNot Nothing AndAlso trv.SelectedNode.Tag IsNot Nothing Then OpenChild(CStr(trv.SelectedNode.Tag))
    End Sub

    ''' <summary>
    ''' Opens the form named strForm as a child window, or brings forward the one already open.
    ''' </summary>
    Private Sub OpenChild(ByVal strForm As String)
        ' Only forms already open inside this window are searched. Matching uses the class name
        ' without its namespace, so at most one child per form class is opened through here, and a
        ' second request brings the existing one forward instead.
        For Each frm As Form In Me.MdiChildren
            If frm.GetType.Name = strForm Then
                ' A minimized child is restored first, so that Activate shows it rather than
                ' focusing an icon.
                If frm.WindowState = FormWindowState.Minimized Then frm.WindowState = FormWindowState.Normal
                frm.Activate()
                Exit Sub
            End If
        Next
        ' The type is looked up in this form's own assembly and namespace. If FrmMain lives in
        ' namespace App, "FrmRBB" becomes "App.FrmRBB". If no such type exists, Assembly.GetType
        ' returns Nothing and CreateInstance throws ArgumentNullException. The class also needs a
        ' public parameterless constructor, and must derive from Form, or the cast throws
        ' InvalidCastException.
        Dim f As Form = CType(Activator.CreateInstance(Me.GetType.Assembly.GetType(Me.GetType.Namespace & "." & strForm)), Form)
        ' MdiParent is set before Show, so the form opens inside this window and is listed in
        ' MdiChildren. That listing is what the loop above searches on the next request.
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuForm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmXSDD.Click, tsmXSDDGL.Click, tsmCGKD.Click, tsmCGYS.Click, tsmDDRK.Click, tsmYLCK.Click, tsmMPCK.Click, tsmYLRKCX.Click, tsmYLCKCX.Click, tsmMPCKCX.Click, tsmYLXQ.Click, _
        tsmBCPRK.Click, tsmBCPRKCX.Click, tsmBCPCKCX.Click, tsmBCPKC.Click, tsmJSGZ.Click, tsmQTGZ.Click, tsmLRJL.Click, tsmJSJL.Click, tsmJJGZ.Click, tsmBYGZ.Click, tsmGRJJ.Click, tsmGRHZ.Click, _
        tsmCPRK.Click, tsmCCBS.Click, tsmCPTK.Click, tsmDDFH.Click, tsmRKCX.Click, tsmFHCX.Click, tsmCPTKCX.Click, tsmCPKC.Click, tsmBMSZ.Click, tsmCPYL.Click, tsmJGLB.Click, tsmGZSZ.Click, tsmBHGYY.Click, _
        tsmCKSZ.Click, tsmHPXX.Click, tsmWLDW.Click, tsmSJZD.Click, tsmYHGL.Click, tsmQXFP.Click, tsmXGMM.Click, tsmOption.Click, tsmSJBF.Click, tsmYBB.Click, tsmGXRBB.Click, tsmNYTJB.Click, tsmCPCX.Click, _
        tsmCPMX.Click, tsmBHGCP.Click, tsmXMCX.Click, tsmXMHS.Click, tsmYWZD.Click, tsmDY.Click, tsmRJZC.Click, tsmAbout.Click
        ' Every item in the Handles list must carry its target form class name in Tag. Unlike the
        ' named tsm handlers, this one reads sender, so it cannot be called with Nothing the way
        ' the toolbar buttons call the others.
        OpenChild(CStr(CType(sender, ToolStripItem).Tag))
    End Sub
End Class
