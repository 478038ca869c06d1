' Registration form that checks an entered code against the 授权码 column of 授权表. btnInfo reveals the
' registration controls and btnReturn hides them again and clears the inputs. Pressing Enter moves
' focus from unit name to serial number to code. A valid code stores three values through SetKey
' and offers a restart.
Imports System.Data.SqlClient
Public Class FrmReg
    Dim DB As DataBase
    Dim DV As DataView
    Public strYM As String
    Dim str1 As String
#Region "  窗体加载 "
    Private Sub FrmReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DB = New DataBase
        ' Loads 授权表 with no grid; DV is then built from mysql so btnReg can search it.
        Call DB.Binddata(Nothing, "授权表", mysql)
        DV = DB.GetDataView(mysql)
    End Sub
#End Region

#Region "  关闭窗体 "
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Ends the whole application, not just this form.
        Application.Exit()
    End Sub
#End Region

    Private Sub btnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturn.Click
        ' Mirror of btnInfo_Click for the same seven controls; the code box txtReg is hidden but
        ' not cleared.
        lblInfo.Visible = False
        txtReg.Visible = False
        lblReg.Visible = False
        btnReg.Visible = False
        btnClose.Visible = False
        btnInfo.Visible = True
        btnReturn.Visible = False
        Me.txtDWMC.Text = ""
        txtXLH.Text = ""
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        lblInfo.Visible = True
        txtReg.Visible = True
        lblReg.Visible = True
        btnReg.Visible = True
        btnClose.Visible = True
        btnInfo.Visible = False
        btnReturn.Visible = True

        Me.txtDWMC.Focus()
    End Sub

    Private Sub txtDWMC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDWMC.KeyPress
        ' Enter moves through the inputs in order; txtXLH then goes on to txtReg.
        If e.KeyChar = ControlChars.Cr Then
            Me.txtXLH.Focus()
        End If
    End Sub

    Private Sub txtXLH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtXLH.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.txtReg.Focus()
        End If
    End Sub

    Private Sub btnReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg.Click
        If Me.txtReg.Text <> "" Then
            ' Exact match with doubled quotes, so "ab'c" becomes 授权码='ab''c'.
            DV.RowFilter = "授权码='" & Me.txtReg.Text.Replace("'", "''") & "'"
            If DV.Count > 0 Then
                ' Only the code is checked against the table; the unit name and serial number are
                ' stored as typed, under CompName, SerialNumber and TWO.
                SetKey("CompName", Me.txtDWMC.Text, myreg)
                SetKey("SerialNumber", Me.txtXLH.Text, myreg)
                SetKey("TWO", Me.txtReg.Text, myreg)

                ' Yes exits and launches start.exe from the startup folder; No leaves the program
                ' running.
                If MsgBox("成功注册。需要重新启动，现在重新启动吗？", MsgBoxStyle.YesNo, "系统提示:") = MsgBoxResult.Yes Then
                    Application.Exit()
                    Shell(Application.StartupPath & "\start.exe")
                End If
            Else
                MsgBox("授权码不正确。请联系供应商获取正确的授权码！", MsgBoxStyle.OkOnly, " 系统提示：")
            End If
        Else
            MsgBox("授权码不能为空。请联系供应商获取正确的授权码！", MsgBoxStyle.OkOnly, " 系统提示：")
            Me.txtReg.Focus()
        End If


    End Sub

End Class
