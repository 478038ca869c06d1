Imports System.Data.SqlClient
Imports System.Reflection.Assembly
Imports System.Resources
Imports Microsoft.ReportingServices

''' <summary>
''' Records semi-finished goods received into a chosen warehouse, with item details and quantities.
''' </summary>
Public Class FrmBCPRK

    Dim db As DataBase
    Dim dv1 As DataView
    Dim dv2 As DataView
    Dim dv3 As DataView
    Dim cn As SqlConnection
    Dim dt As DataTable
    Dim str1 As String
    Dim str2 As String
    Dim str3 As String
    Dim str4 As String
    Dim num As Integer

    Private Sub FrmBCPRK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        dt = db.GetDataTable("select * from 入库表 where 类型='半成品' order by 日期 desc")
        dv1 = New DataView(dt)
        dgvInfo.DataSource = dv1
        For Each dr As DataRow In db.GetDataTable("select 名称 from 仓库表 order by 编码").Rows
            cboCK.Items.Add(dr("名称"))
        Next
    End Sub

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        ' Val reads the leading number, so "abc" gives 0 and is rejected, while "12kg" gives 12
        ' and is accepted.
        If txtBM.Text = "" Or Val(txtSL.Text) <= 0 Then
            MsgBox("请输入编码和数量！")
            Exit Sub
        End If
        ' The new ID is worked out inside the same insert as the largest existing ID plus one (41
        ' becomes 42), and coalesce makes it 1 when the table is empty. The type is always written
        ' as '半成品', so the row shows up in this form's list.
        SQLHelper.ExecuteNonQuery("insert into 入库表 (ID,类型,单号,日期,仓库,人员,编码,名称,数量,备注) select coalesce(max(ID),0)+1,'半成品',@dh,@rq,@ck,@ry,@bm,@mc,@sl,@bz from 入库表", _
            New SqlParameter("@dh", txtPZH.Text), New SqlParameter("@rq", dtpDate.Value.Date), New SqlParameter("@ck", cboCK.Text), New SqlParameter("@ry", txtRY.Text), _
            New SqlParameter("@bm", txtBM.Text), New SqlParameter("@mc", txtMC.Text), New SqlParameter("@sl", Val(txtSL.Text)), New SqlParameter("@bz", txtBZ.Text))
        ' The list is reloaded from the database rather than patched locally, so the grid shows
        ' the saved row just as stored, including its new ID.
        dt = db.GetDataTable("select * from 入库表 where 类型='半成品' order by 日期 desc")
        ' Swapping the table behind dv1 keeps the grid bound to the same view, so it refreshes
        ' without being rebound.
        dv1.Table = dt
        ' Only the item fields are cleared, so the warehouse, voucher number, person and date stay
        ' filled for the next item on the same receipt.
        Call ClearItem()
    End Sub

    ''' <summary>
    ''' Unlike a save, this also empties the warehouse, voucher number and person, but it leaves the
    ''' date picker as it is.
    ''' </summary>
    Private Sub tsbClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClear.Click
        cboCK.Text = ""
        txtPZH.Text = ""
        txtRY.Text = ""
        Call ClearItem()
    End Sub

    Private Sub ClearItem()
        txtBM.Text = ""
        txtMC.Text = ""
        txtGG.Text = ""
        txtDW.Text = ""
        txtSL.Text = ""
        txtBZ.Text = ""
    End Sub

    Private Sub FrmBCPRK_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub

    Private Sub TextBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dgvRY.Visible = False
    End Sub

End Class
