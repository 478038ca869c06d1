''' <summary>
''' On load, binds a view of every user code and name, sorted by code, to the info grid.
''' </summary>
Public Class FrmUser
    '数据连接
    Private db As DataBase
    Private dvUser As DataView
    Private strKey As String
    Private Sub FrmUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        dvUser = db.GetDataView("select 用户编码,用户名 from 用户表 order by 用户编码")
        dgvInfo.DataSource = dvUser
    End Sub
    ''' <summary>
    ''' The quit and return buttons share this handler, and both just close the form.
    ''' </summary>
    Private Sub btnQuit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuit.Click, btnReturn.Click
        Me.Close()
    End Sub
End Class
