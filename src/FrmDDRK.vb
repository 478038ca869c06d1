Imports UserControlmh
Public Class FrmDDRK
    Dim db As DataBase
    Dim dvInfo As DataView
    Dim dvKH As DataView
    Dim dvCGD As DataView
    Private conn As System.Data.SqlClient.SqlConnection
    Dim dtInfo, dtDetail As DataTable
    Dim strSQL, strWhere, strKey As String
    Dim intRow As Integer

    ''' <summary>
    ''' Runs MdlIni.Startup once, before the first FrmDDRK is created or any shared member is used.
    ''' </summary>
    Shared Sub New()
        MdlIni.Startup()
    End Sub

    Private Sub FrmDDRK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        ' Only rows whose 类型 is '原料' are loaded, newest date first; the grid is bound to the
        ' DataView so it shows them directly.
        dvInfo = db.GetDataView("select * from 入库表 where 类型='原料' order by 日期 desc")
        dgvInfo.DataSource = dvInfo
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint

        ' Redraws the row number each time a row is repainted.
        dgvNo(Me.dgvInfo, e)


    End Sub

    ''' <summary>
    ''' The dgvCGD grid hides itself as soon as focus leaves it.
    ''' </summary>
    Private Sub HideDgvCGD(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvCGD.Leave

        dgvCGD.Visible = False
    End Sub
End Class
