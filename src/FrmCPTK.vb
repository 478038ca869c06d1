''' <summary>
''' Loads every row of 退库表, newest 日期 first, into a DataTable when the form opens and binds it to
''' dgvInfo through a DataView; the close button only closes the form.
''' </summary>
Public Class FrmCPTK
    Inherits System.Windows.Forms.Form
    Dim MyDB As New DataBase
    Dim MyDV As DataView
    Dim cn As SqlClient.SqlConnection
    Dim dt As DataTable
    Dim bm As String
    Private Sub FrmCPTK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dt = MyDB.GetDataTable("select * from 退库表 order by 日期 desc")
        ' Binding through a DataView lets the grid be sorted or filtered without querying the
        ' table again.
        MyDV = New DataView(dt)
        dgvInfo.DataSource = MyDV
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
