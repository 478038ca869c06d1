''' <summary>
''' Searches the 检索冷藏 rows by date. All rows are loaded once into a view sorted by 进库日期 descending.
''' Query, run at load and on each Find, sets its RowFilter to the range between the two pickers. It
''' also adds strWhereRY, which is empty after load.
''' </summary>
Public Class FrmJSCX
    Dim db As DataBase
    Dim dv As DataView
    Dim strWhereRY As String
    Dim dRY As DataTable
    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub

    Private Sub FrmJSCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase

        strWhereRY = ""

        dRY = db.GetDataTable("SELECT *  FROM 检索冷藏 where 1=2")

        dgvRY.AutoGenerateColumns = False
        dgvRY.ReadOnly = True

        ' Find only refilters this copy, so rows added later appear only after the form is
        ' reopened.
        dv = New DataView(db.GetDataTable("SELECT * FROM 检索冷藏"))
        dv.Sort = "进库日期 desc"

        dgvInfo.AutoGenerateColumns = False
        dgvInfo.ReadOnly = True
        dgvInfo.DataSource = dv
        Call Query()

    End Sub
    Private Sub Query()
        Dim filter As String
        ' Both dates are cut to the day and both ends are included (a RowFilter has no BETWEEN).
        filter = "进库日期 >= '" & Format(dtpBegin.Value, "yyyy-MM-dd") & "' and 进库日期 <= '" & Format(dtpEnd.Value, "yyyy-MM-dd") & "'"

        If strWhereRY <> "" Then filter = filter & " and " & strWhereRY

        dv.RowFilter = filter
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Call Query()
    End Sub

    Private Sub dgvInfo_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvInfo.RowPostPaint
        dgvNo(dgvInfo, e)
    End Sub


    ''' <summary>
    ''' dgvRY is hidden whenever it loses focus.
    ''' </summary>
    Private Sub dgvRY_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvRY.LostFocus
        dgvRY.Visible = False
    End Sub
End Class
