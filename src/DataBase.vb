Imports System.Data.SqlClient

''' <summary>
''' A form's own connection to the database of start.ini.
''' </summary>
Public Class DataBase
    Private cn As New SqlConnection(MdlIni.ConnectionString)

    Shared Sub New()
        MdlIni.Startup()
    End Sub

    ''' <summary>
    ''' The table is named, so a DataView can take it as its Table.
    ''' </summary>
    Public Function GetDataTable(ByVal sql As String) As DataTable
        Dim ds As New DataSet
        Using da As New SqlDataAdapter(sql, cn)
            da.Fill(ds)
        End Using
        Return ds.Tables(0)
    End Function

    Public Function GetDataView(ByVal sql As String) As DataView
        Return New DataView(GetDataTable(sql))
    End Function

    ''' <summary>
    ''' Sets sql to the whole table and binds dgv to it when dgv is given.
    ''' </summary>
    Public Sub Binddata(ByVal dgv As DataGridView, ByVal table As String, ByRef sql As String)
        sql = "select * from " & table
        If dgv IsNot Nothing Then dgv.DataSource = GetDataTable(sql)
    End Sub

    Public ReadOnly Property ServerTime() As Date
        Get
            Return CDate(GetDataTable("select getdate()").Rows(0).Item(0))
        End Get
    End Property

    ''' <summary>
    ''' Approves order key: copies its lines into tb_DCDDMX and marks it approved in tb_DCDDOC.
    ''' Repeatable; tools.Zxdm is carried but not used.
    ''' </summary>
    Public Sub DbDowith(ByVal tools As SQLInfo, ByVal key As String)
        Dim db As String = "[DB_" & tools.HZdm & "].[dbo]."
        SQLHelper.ExecuteNonQuery("DELETE FROM " & db & "[tb_DCDDMX] WHERE DCDDMXNo=@key; " & _
            "INSERT INTO " & db & "[tb_DCDDMX] (DCDDMXNo,DCDDMXPDM,DCDDMXSType,DCDDMXTotalCP,DCDDMXTotalMoney) " & _
            "SELECT DDMXSNo,DDMXPDM,DDMXSType,DDMXTotalCP,DDMXTotalMoney FROM " & db & "[tb_DDMX] WHERE DDMXSNo=@key; " & _
            "DELETE FROM " & db & "[tb_DCDDOC] WHERE DCDDMXNo=@key; " & _
            "INSERT INTO " & db & "[tb_DCDDOC] (DCDDMXNo,DCDDMXState) VALUES (@key,'1')", New SqlParameter("@key", key))
    End Sub

    Public Function tableDDone(ByVal hzdm As String) As DataTable
        Return GetDataTable("SELECT DDRQ,DDDM,DDDQ,DDSJ FROM [DB_" & hzdm & "].[dbo].[tb_DDB] ORDER BY DDDM")
    End Function

    ''' <summary>
    ''' One row per order; column 1 is DDDM, which FrmXSDDGL reads by grid row.
    ''' </summary>
    Public Function tableDDtwoComplete(ByVal hzdm As String) As DataTable
        Dim db As String = "[DB_" & hzdm & "].[dbo]."
        Return GetDataTable("SELECT P1.DDRQ,P1.DDDM,P1.DDDQ,P1.DDSJ,count(*) AS HS,sum(P.DDMXTotalCP) AS siglesl,sum(P.DDMXTotalMoney) AS siglejine FROM " & _
            db & "[tb_DDMX] AS P, " & db & "[tb_DDB] AS P1 WHERE P1.DDDM=P.DDMXSNo GROUP BY P1.DDRQ,P1.DDDM,P1.DDDQ,P1.DDSJ ORDER BY P1.DDDM")
    End Function
End Class
