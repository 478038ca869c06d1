''' <summary>
''' Shows the 冷库管理 rows whose 类型 is 2, ordered by 编码, in dgvInfo. The rows are read once when the
''' form loads and shown through a DataView, and each painted row is passed to dgvNo.
''' </summary>
Public Class FrmBCPKC
    Dim dv As DataView
    Dim db As DataBase
    Dim dt As DataTable
    Dim strSQL As String
    Private Sub FrmBCPKC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        ' 类型 is compared with the number 2 here, whereas the 出库表 query compares it with quoted
        ' text.
        strSQL = "select * from 冷库管理 where 类型=2 order by 编码"
        dt = db.GetDataTable(strSQL)
        dv = New DataView(dt)
        dgvInfo.DataSource = dv
    End Sub
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Runs per painted row, after the row itself, so dgvNo's drawing isn't overwritten.
    ''' </summary>
    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub
End Class
