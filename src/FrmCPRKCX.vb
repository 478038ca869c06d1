''' <summary>
''' Loads the rows of 入库表 whose 类型 is '产品', newest 日期 first, into dgvInfo through a DataView when
''' the form opens. The shared constructor runs MdlIni.Startup before the form is first used.
''' </summary>
Public Class FrmCPRKCX

    Dim dvInfo As DataView

    Dim db As DataBase
    Dim dtInfo As DataTable

    ''' <summary>
    ''' Runs once, before this form type is first used.
    ''' </summary>
    Shared Sub New()
        MdlIni.Startup()
    End Sub

    Private Sub FrmCPRKCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        dtInfo = db.GetDataTable("select * from 入库表 where 类型='产品' order by 日期 desc")
        dvInfo = New DataView(dtInfo)
        dgvInfo.DataSource = dvInfo
    End Sub

    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

End Class
