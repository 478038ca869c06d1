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
    ''' The entry points get no sender or event data, so ShowFeature1 to ShowFeature7 must not read
    ''' their arguments.
    ''' </summary>
    Private Sub RunFeature1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbJJLR.Click
        ShowFeature1(Nothing, Nothing)
    End Sub

    Private Sub RunFeature2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRBB.Click
        ShowFeature2(Nothing, Nothing)
    End Sub

    Private Sub RunFeature3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCPSZ.Click
        ShowFeature3(Nothing, Nothing)
    End Sub

    Private Sub RunFeature4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRYSZ.Click
        ShowFeature4(Nothing, Nothing)
    End Sub

    Private Sub RunFeature5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbJGMX.Click
        ShowFeature5(Nothing, Nothing)
    End Sub

    Private Sub RunFeature6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbQJLR.Click
        ShowFeature6(Nothing, Nothing)
    End Sub

    Private Sub RunFeature7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCPGX.Click
        ShowFeature7(Nothing, Nothing)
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
    ''' A tree node and its menu item call the same OpenSelection method, so a change there affects
    ''' both routes.
    ''' </summary>
    Private Sub TreeNode1_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvDD.AfterSelect
        OpenSelection1()
    End Sub

    Private Sub TreeNode2_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvCG.AfterSelect
        OpenSelection2()
    End Sub

    Private Sub TreeNode3_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvYL.AfterSelect
        OpenSelection3()
    End Sub

    Private Sub TreeNode4_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvBCP.AfterSelect
        OpenSelection4()
    End Sub

    Private Sub TreeNode5_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvJJ.AfterSelect
        OpenSelection5()
    End Sub

    Private Sub TreeNode6_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvCP.AfterSelect
        OpenSelection6()
    End Sub

    Private Sub TreeNode7_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvGL.AfterSelect
        OpenSelection7()
    End Sub

    Private Sub MenuSelection6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCPGL.Click
        OpenSelection6()
    End Sub

    Private Sub MenuSelection1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDDGL.Click
        OpenSelection1()
    End Sub

    Private Sub MenuSelection2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCGGL.Click
        OpenSelection2()
    End Sub

    Private Sub MenuSelection3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmYLGL.Click
        OpenSelection3()
    End Sub

    Private Sub MenuSelection4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        OpenSelection4()
    End Sub

    Private Sub MenuSelection5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmGZ.Click
        OpenSelection5()
    End Sub

    Private Sub MenuSelection7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmJCSZ.Click
        OpenSelection7()
    End Sub

    Private Sub ShowFeature1(ByVal sender As Object, ByVal e As EventArgs) Handles tsmSJLR.Click
        OpenChild("FrmJJLR")
    End Sub

    Private Sub ShowFeature2(ByVal sender As Object, ByVal e As EventArgs) Handles tsmRBB.Click
        OpenChild("FrmRBB")
    End Sub

    Private Sub ShowFeature3(ByVal sender As Object, ByVal e As EventArgs) Handles tsmCPSZ.Click
        OpenChild("FrmCPSZ")
    End Sub

    Private Sub ShowFeature4(ByVal sender As Object, ByVal e As EventArgs) Handles tsmRYSZ.Click
        OpenChild("FrmRYSZ")
    End Sub

    Private Sub ShowFeature5(ByVal sender As Object, ByVal e As EventArgs) Handles tsmJGMX.Click
        OpenChild("FrmJGMX")
    End Sub

    Private Sub ShowFeature6(ByVal sender As Object, ByVal e As EventArgs) Handles tsmJJKJ.Click
        OpenChild("FrmKJLR")
    End Sub

    Private Sub ShowFeature7(ByVal sender As Object, ByVal e As EventArgs) Handles tsmCPGX.Click
        OpenChild("FrmCPGX")
    End Sub

    Private Sub OpenSelection1()
        OpenNode(TabDDGL, trvDD)
    End Sub

    Private Sub OpenSelection2()
        OpenNode(TabCGGL, trvCG)
    End Sub

    Private Sub OpenSelection3()
        OpenNode(TabYLGL, trvYL)
    End Sub

    Private Sub OpenSelection4()
        OpenNode(TabBCP, trvBCP)
    End Sub

    Private Sub OpenSelection5()
        OpenNode(TabJJGL, trvJJ)
    End Sub

    Private Sub OpenSelection6()
        OpenNode(TabCPGL, trvCP)
    End Sub

    Private Sub OpenSelection7()
        OpenNode(TabJCSZ, trvGL)
    End Sub

    Private Sub OpenNode(ByVal tab As TabPage, ByVal trv As TreeView)
        TabLeft.SelectedTab = tab
        If trv.SelectedNode IsNot Nothing AndAlso trv.SelectedNode.Tag IsNot Nothing Then OpenChild(CStr(trv.SelectedNode.Tag))
    End Sub

    ''' <summary>
    ''' Opens the form named strForm as a child window, or brings forward the one already open.
    ''' </summary>
    Private Sub OpenChild(ByVal strForm As String)
        For Each frm As Form In Me.MdiChildren
            If frm.GetType.Name = strForm Then
                If frm.WindowState = FormWindowState.Minimized Then frm.WindowState = FormWindowState.Normal
                frm.Activate()
                Exit Sub
            End If
        Next
        Dim f As Form = CType(Activator.CreateInstance(Me.GetType.Assembly.GetType(Me.GetType.Namespace & "." & strForm)), Form)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuForm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmXSDD.Click, tsmXSDDGL.Click, tsmCGKD.Click, tsmCGYS.Click, tsmDDRK.Click, tsmYLCK.Click, tsmMPCK.Click, tsmYLRKCX.Click, tsmYLCKCX.Click, tsmMPCKCX.Click, tsmYLXQ.Click, _
        tsmBCPRK.Click, tsmBCPRKCX.Click, tsmBCPCKCX.Click, tsmBCPKC.Click, tsmJSGZ.Click, tsmQTGZ.Click, tsmLRJL.Click, tsmJSJL.Click, tsmJJGZ.Click, tsmBYGZ.Click, tsmGRJJ.Click, tsmGRHZ.Click, _
        tsmCPRK.Click, tsmCCBS.Click, tsmCPTK.Click, tsmDDFH.Click, tsmRKCX.Click, tsmFHCX.Click, tsmCPTKCX.Click, tsmCPKC.Click, tsmBMSZ.Click, tsmCPYL.Click, tsmJGLB.Click, tsmGZSZ.Click, tsmBHGYY.Click, _
        tsmCKSZ.Click, tsmHPXX.Click, tsmWLDW.Click, tsmSJZD.Click, tsmYHGL.Click, tsmQXFP.Click, tsmXGMM.Click, tsmOption.Click, tsmSJBF.Click, tsmYBB.Click, tsmGXRBB.Click, tsmNYTJB.Click, tsmCPCX.Click, _
        tsmCPMX.Click, tsmBHGCP.Click, tsmXMCX.Click, tsmXMHS.Click, tsmYWZD.Click, tsmDY.Click, tsmRJZC.Click, tsmAbout.Click
        OpenChild(CStr(CType(sender, ToolStripItem).Tag))
    End Sub
End Class
