' Loads two grids when the form opens: 出库表 rows whose 类型 is '产品', newest 日期 first, into dgvInfo,
' and tb_DWXX rows with DWLX '客户', ordered by DWBH, into dgvKH. Double-clicking a customer row
' copies its DWMC into txtPY and hides that grid.
Imports System.Data.SqlClient
Partial Public Class FrmCCBS
    Dim db As DataBase
    Dim dv1, dv2 As DataView
    Dim conn As SqlConnection

    Dim dt As DataTable
    Dim str1, str2 As String
    Dim num1 As Integer
    Dim str3 As String
    Dim str4 As String

    ''' <summary>
    ''' Runs once for the class, before the first form instance is built.
    ''' </summary>
    Shared Sub New()
        MdlIni.Startup()
    End Sub

    Private Sub FrmCCBS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        dv1 = db.GetDataView("select * from 出库表 where 类型='产品' order by 日期 desc")
        dgvInfo.DataSource = dv1
        dv2 = db.GetDataView("select * from tb_DWXX where DWLX='客户' order by DWBH")
        dgvKH.DataSource = dv2
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub dgvKH_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvKH.CellDoubleClick
        ' Nothing is passed because ChooseCustomer never reads its arguments.
        ChooseCustomer(Nothing, Nothing)
    End Sub

    Private Sub dgvYG_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvYG.DoubleClick
        dgvYG.Visible = False
    End Sub

    Private Sub dgvYP_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvYP.DoubleClick
        dgvYP.Visible = False
    End Sub

    Private Sub ChooseCustomer(ByVal sender As Object, ByVal e As EventArgs)
        ' An empty grid has no current row, so nothing is copied or hidden.
        If dgvKH.CurrentRow Is Nothing Then Exit Sub
        ' Appending "" turns a Nothing or DBNull cell into empty text.
        txtPY.Text = dgvKH.CurrentRow.Cells("DWMC").Value & ""
        dgvKH.Visible = False
    End Sub
End Class
