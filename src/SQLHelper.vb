Imports System.Data.SqlClient

''' <summary>
''' Runs SQL on the database of start.ini; new SQL passes its values as @name parameters.
''' </summary>
Public Class SQLHelper
    ''' <summary>
    ''' Each call opens its own connection from the start.ini settings, which this shared
    ''' constructor reads first, runs one SQL text with the given parameters, and disposes the
    ''' connection on return.
    ''' </summary>
    Shared Sub New()
        MdlIni.Startup()
    End Sub

    Public Shared Function ExecuteDataTable(ByVal sql As String, ByVal ParamArray ps() As SqlParameter) As DataTable
        Dim dt As New DataTable("Table")
        Using cn As New SqlConnection(MdlIni.ConnectionString), da As New SqlDataAdapter(sql, cn)
            da.SelectCommand.Parameters.AddRange(ps)
            ' Fill opens and closes the connection itself; ExecuteNonQuery must call Open first.
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Public Shared Function ExecuteNonQuery(ByVal sql As String, ByVal ParamArray ps() As SqlParameter) As Integer
        Using cn As New SqlConnection(MdlIni.ConnectionString), cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddRange(ps)
            cn.Open()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function
End Class
