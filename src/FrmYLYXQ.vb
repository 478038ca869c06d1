Option Strict On
Imports Microsoft.Reporting.WinForms
''' <summary>
''' Stock-by-expiry report form: one date picker filter; controls are declared in the designer
''' partial.
''' </summary>
Public Class FrmYLYXQ
    Dim DVInfo As DataView
    Dim Db As DataBase
    Dim ComboDT As DataTable
    Private Sub FrmYLYXQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Db = New DataBase
        ' Sorted by expiry ascending, so the soonest-expiring rows appear first.
        DVInfo = Db.GetDataView("select * from 冷库管理 where 类型=3 order by 有效期")
        dgvInfo.DataSource = DVInfo
    End Sub

    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        ' Comparing strictly against the day after the picked date keeps rows that expire at any
        ' time on the picked day itself.
        DVInfo.RowFilter = "有效期 < '" & Format(dtpDate.Value.AddDays(1), "yyyy-MM-dd") & "'"
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub
End Class
