''' <summary>
''' Loads the rows of 冷库管理 whose 类型 is 1, ordered by 编码, through DataBase.GetDataTable when the form
''' opens, and binds them to dgvInfo through a DataView kept in a field. After each grid row paints,
''' it is passed to dgvNo.
''' </summary>
Public Class FrmCPKC

    Private dv As DataView
    Private db As DataBase

    Dim dt As DataTable

    Dim sqlstring As String

    Private Sub FrmCPKC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        sqlstring = "select * from 冷库管理 where 类型=1 order by 编码"
        dt = db.GetDataTable(sqlstring)
        dv = New DataView(dt)
        dgvInfo.DataSource = dv
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub


    Private Sub dgvInfo_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        Call dgvNo(Me.dgvInfo, e)
    End Sub


End Class
