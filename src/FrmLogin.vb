Imports Microsoft.Win32.Registry
Imports System.Data.SqlClient

''' <summary>
''' FrmLogin checks the chosen user and the typed password against 用户表. On a match it stores the
''' user's code and name in shared fields, sets bResult and closes, so the caller reads bResult once
''' the form has closed to learn whether login succeeded.
''' </summary>
Public Class FrmLogin
    Public Shared RemainDay As Long
    Dim DB As DataBase
    Private DV, dv2 As DataView
    Private DevNotify As DeviceNotify
    Public bResult As Boolean
    Dim sZGBM As String
    ''' <summary>The signed-in user's 用户编码 and 用户名; FrmXGMM reads strYHBM.</summary>
    Public Shared strYHBM, strYHMC As String

    ''' <summary>
    ''' Ends the whole application, not only this form.
    ''' </summary>
    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Application.Exit()
    End Sub

    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DB = New DataBase
        DV = DB.GetDataView("select 用户编码,用户名 from 用户表 order by 用户编码")
        ' The list shows 用户名 while SelectedValue returns 用户编码, and btnOk_Click uses that code for
        ' the lookup.
        cboName.DataSource = DV
        cboName.DisplayMember = "用户名"
        cboName.ValueMember = "用户编码"
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Both values are passed as parameters, not joined into the SQL text. Appending "" turns a
        ' Nothing SelectedValue into an empty string.
        dv2 = New DataView(SQLHelper.ExecuteDataTable("select 用户编码,用户名 from 用户表 where 用户编码=@bm and 密码=@mm", _
            New SqlParameter("@bm", cboName.SelectedValue & ""), New SqlParameter("@mm", txtPwd.Text)))
        ' Any returned row counts as a match, and row 0 supplies the stored code and name.
        If dv2.Count > 0 Then
            strYHBM = dv2(0)("用户编码") & ""
            strYHMC = dv2(0)("用户名") & ""
            bResult = True
            Me.Close()
        Else
            ' On failure bResult is left unchanged and the form stays open, with the password
            ' selected so the user can retype it.
            MsgBox("密码不正确，请重新输入！", MsgBoxStyle.OkOnly, "系统提示:")
            txtPwd.SelectAll()
            txtPwd.Focus()
        End If
    End Sub

End Class
