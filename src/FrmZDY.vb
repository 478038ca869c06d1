''' <summary>
''' 自定义查询: filters 员工信息表, read through the DataBase it is given, on one chosen column.
''' </summary>
Public Class FrmZDY
    ''' <summary>
    ''' Loading reads all of 员工信息表 through the given DataBase into dv, binds the grid to it and
    ''' lists its columns in cboZD; Find filters dv on the chosen column, and empty text clears the
    ''' filter.
    ''' </summary>
    Private db As DataBase
    Private dv As DataView

    Public Sub New(ByVal db As DataBase)
        InitializeComponent()
        Me.db = db
    End Sub

    Private Sub FrmZDY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dv = New DataView(db.GetDataTable("select * from 员工信息表"))
        dgvInfo.DataSource = dv
        For Each col As DataColumn In dv.Table.Columns
            cboZD.Items.Add(col.ColumnName)
        Next
        cboZD.SelectedIndex = 0
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        If txtNR.Text = "" Then
            dv.RowFilter = ""
        Else
            ' Converting to String lets like match numbers and dates too, so text 30 matches 300
            ' and 1300.
            dv.RowFilter = "Convert([" & cboZD.Text & "],'System.String') like '%" & LikeText(txtNR.Text) & "%'"
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
