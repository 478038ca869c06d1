Imports System.Windows.Forms
Imports System.Data.SqlClient

''' <summary>
''' Form for changing the signed-in user's password.
''' </summary>
Public Class FrmXGMM
    ''' <summary>
    ''' Checks that the two new-password entries match, confirms the old password against the stored
    ''' one for the signed-in user code, then writes the new one. Each failed check shows a message
    ''' and leaves the form open.
    ''' </summary>
    Dim db As DataBase
    '-------------------------------------------------------------------------------------------
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing saves nothing, so anything typed in the password boxes is discarded.
        Me.Close()
    End Sub

    '-------------------------------------------------------------------------------------------
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtNewPW.Text <> txtPWRE.Text Then
            MsgBox("两次输入的新密码不一致！", MsgBoxStyle.OkOnly, "系统提示:")
            Exit Sub
        End If
        ' Appending an empty string turns a Nothing user code into empty text, so the query still
        ' runs and simply finds no row.
        Dim dt As DataTable = SQLHelper.ExecuteDataTable("select 密码 from 用户表 where 用户编码=@bm", New SqlParameter("@bm", FrmLogin.strYHBM & ""))
        ' A missing user row counts as a wrong old password, and & "" makes a null stored password
        ' compare as empty text.
        If dt.Rows.Count = 0 OrElse dt.Rows(0)("密码") & "" <> txtYMM.Text Then
            MsgBox("原密码不正确！", MsgBoxStyle.OkOnly, "系统提示:")
            Exit Sub
        End If
        SQLHelper.ExecuteNonQuery("update 用户表 set 密码=@mm where 用户编码=@bm", New SqlParameter("@mm", txtNewPW.Text), New SqlParameter("@bm", FrmLogin.strYHBM & ""))
        MsgBox("密码修改成功！", MsgBoxStyle.OkOnly, "系统提示:")
        Me.Close()
    End Sub

End Class
