Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Public Class FrmMPCKCX
    Dim db As New DataBase '数据连接对象
    Private dvList As DataView
    Dim dtList As DataTable
    Dim strTLDH As String '投料单号
    Dim strRWMXID As String '任务明细ID
    Dim strRWMXBH As String '任务明细编号
    Private Sub FrmMPCKCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads every 毛坯 row of 出库表 once, when the form opens, with the newest date first.
        dtList = db.GetDataTable("select * from 出库表 where 类型='毛坯' order by 日期 desc")
        ' Binding the grid through a DataView lets it sort or filter the loaded rows without
        ' another query.
        dvList = New DataView(dtList)
        dgvInfo.DataSource = dvList
    End Sub

    ''' <summary>
    ''' Runs once per class before the first instance, so MdlIni.Startup is not repeated for each
    ''' form opened.
    ''' </summary>
    Shared Sub New()
        MdlIni.Startup()
    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub


    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        ' dgvNo gets each row's paint arguments after that row is drawn, the same as in FrmMPCK's
        ' grid.
        dgvNo(dgvInfo, e)
    End Sub

    Private Sub dgvCP_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCP.VisibleChanged
        ' Whenever anything shows dgvCP, this handler hides it again, so the grid never stays
        ' visible.
        dgvCP.Visible = False
    End Sub
End Class
