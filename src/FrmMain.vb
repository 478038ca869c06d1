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
        ZalbeRa.Startup()
    End Sub

    ''' <summary>
    ''' Each open child window gets its own closing events first, and if any child cancels, this
    ''' form stays open.
    ''' </summary>
    Private Sub CloseItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' The entry points get no sender or event data, so ShowFeature1 to ShowFeature7 must not read
    ''' their arguments.
    ''' </summary>
    Private Sub RunFeature1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFeature1(Nothing, Nothing)
    End Sub

    Private Sub RunFeature2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFeature2(Nothing, Nothing)
    End Sub

    Private Sub RunFeature3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFeature3(Nothing, Nothing)
    End Sub

    Private Sub RunFeature4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFeature4(Nothing, Nothing)
    End Sub

    Private Sub RunFeature5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFeature5(Nothing, Nothing)
    End Sub

    Private Sub RunFeature6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFeature6(Nothing, Nothing)
    End Sub

    Private Sub RunFeature7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFeature7(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' LayoutMdi only moves this form's child windows and does nothing when none are open.
    ''' </summary>
    Private Sub Cascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub TileVertical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    ''' <summary>
    ''' Only minimized child windows are lined up; the others keep their place.
    ''' </summary>
    Private Sub ArrangeIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    ''' <summary>
    ''' A tree node and its menu item call the same OpenSelection method, so a change there affects
    ''' both routes.
    ''' </summary>
    Private Sub TreeNode1_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        OpenSelection1()
    End Sub

    Private Sub TreeNode2_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        OpenSelection2()
    End Sub

    Private Sub TreeNode3_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        OpenSelection3()
    End Sub

    Private Sub TreeNode4_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        OpenSelection4()
    End Sub

    Private Sub TreeNode5_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        OpenSelection5()
    End Sub

    Private Sub TreeNode6_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        OpenSelection6()
    End Sub

    Private Sub TreeNode7_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        OpenSelection7()
    End Sub

    Private Sub MenuSelection6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenSelection6()
    End Sub

    Private Sub MenuSelection1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenSelection1()
    End Sub

    Private Sub MenuSelection2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenSelection2()
    End Sub

    Private Sub MenuSelection3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenSelection3()
    End Sub

    Private Sub MenuSelection4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenSelection4()
    End Sub

    Private Sub MenuSelection5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenSelection5()
    End Sub

    Private Sub MenuSelection7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenSelection7()
    End Sub

    Private Sub ShowFeature1(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/A.md
    End Sub

    Private Sub ShowFeature2(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/A.md
    End Sub

    Private Sub ShowFeature3(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/A.md
    End Sub

    Private Sub ShowFeature4(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/A.md
    End Sub

    Private Sub ShowFeature5(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/A.md
    End Sub

    Private Sub ShowFeature6(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/A.md
    End Sub

    Private Sub ShowFeature7(ByVal sender As Object, ByVal e As EventArgs)
        ' TODO: gaps/A.md
    End Sub

    Private Sub OpenSelection1()
        ' TODO: gaps/A.md
    End Sub

    Private Sub OpenSelection2()
        ' TODO: gaps/A.md
    End Sub

    Private Sub OpenSelection3()
        ' TODO: gaps/A.md
    End Sub

    Private Sub OpenSelection4()
        ' TODO: gaps/A.md
    End Sub

    Private Sub OpenSelection5()
        ' TODO: gaps/A.md
    End Sub

    Private Sub OpenSelection6()
        ' TODO: gaps/A.md
    End Sub

    Private Sub OpenSelection7()
        ' TODO: gaps/A.md
    End Sub
End Class
