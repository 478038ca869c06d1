Imports System.Windows.Forms

''' <summary>
''' Lists business documents by date.
''' </summary>
Public Class FrmYWZD
    ''' <summary>
    ''' Binds 业务帐单表 to the grid through db.Binddata at load, then narrows the bound table's default
    ''' view to a date range when Find is pressed.
    ''' </summary>
    Dim db As DataBase

    Private Sub FrmYWZD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        Call db.Binddata(dgvInfo, "业务帐单表", mysql)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' The cast requires the grid's data source to be a DataTable, and any other source throws
        ' InvalidCastException. Filtering DefaultView changes what the grid shows without querying
        ' again.
        CType(dgvInfo.DataSource, DataTable).DefaultView.RowFilter = DayRange("业务日期", dtpBeginDate.Value, dtpEndDate.Value)
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub
End Class
