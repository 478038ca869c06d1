Imports System.Data.SqlClient
''' <summary>
''' Lists users from 用户表 in dgvInfo and shows, in clbList, the permission names 权限表 holds for the
''' chosen user, each added already checked. LoadList is the one refresh path: the form's load calls
''' it once after binding, and every selection change in dgvInfo calls it again with a fresh query.
''' </summary>
Public Class FrmQXFP
    Private db As DataBase
    Private dv As DataView
    Private dvList As DataView

    ''' <summary>
    ''' Runs when the selected user changes, so the permission list follows it.
    ''' </summary>
    Private Sub OnReload(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvInfo.SelectionChanged
        Call LoadList()
    End Sub

    ''' <summary>
    ''' Runs after the row's default painting.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Call dgvNo(dgvInfo, e)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmQXFP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        dv = db.GetDataView("select 用户编码,用户名 from 用户表 order by 用户编码")
        dgvInfo.DataSource = dv
        LoadList()
    End Sub

    Private Sub LoadList()
        Dim strBM As String = ""
        ' With no current row the first user in dv is used; with no users the code stays empty, so
        ' the list comes out empty.
        If dgvInfo.CurrentRow IsNot Nothing Then
            strBM = dgvInfo.CurrentRow.Cells("用户编码").Value & ""
        ElseIf dv.Count > 0 Then
            strBM = dv(0)("用户编码") & ""
        End If
        dvList = New DataView(SQLHelper.ExecuteDataTable("select 权限名称 from 权限表 where 用户编码=@bm order by 权限名称", New SqlParameter("@bm", strBM)))
        ' Suspends list redraws while the items are cleared and added again.
        clbList.BeginUpdate()
        clbList.Items.Clear()
        For Each drv As DataRowView In dvList
            clbList.Items.Add(drv("权限名称") & "", True)
        Next
        clbList.EndUpdate()
    End Sub
End Class
