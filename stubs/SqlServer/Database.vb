' SqlServer stand-in: the SQLite side. Runs T-SQL batches on the SQLite file after turning the
' few T-SQL forms the program sends into SQLite's, and types each result column the way
' SqlClient would see it from SQL Server.
Option Strict On

Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Friend Enum ColumnKind
    Int32
    Int64
    Float
    [Decimal]
    DateTime
    Text
End Enum

Friend Class Column
    Public Name As String
    Public Kind As ColumnKind
    Public Scale As Integer
End Class

' One statement's outcome: a result set (Columns and Rows), or a row count (-1 where none applies).
Friend Class Result
    Public Columns As List(Of Column)
    Public Rows As List(Of Object())
    Public Count As Long = -1
End Class

Friend Class Database
    Private Shared ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture
    ' String literals, with an N prefix where there is one
    Private Shared ReadOnly Literal As New Regex("(?:(?<!\w)[Nn])?'(?:[^']|'')*'")
    ' [DB_01].[dbo]. and dbo. and the like, before a table name
    Private Shared ReadOnly Owner As New Regex("(?:\[[^\]]*\]|\w+)\s*\.\s*(?:\[dbo\]|dbo)\s*\.|(?:\[dbo\]|\bdbo)\s*\.", RegexOptions.IgnoreCase)
    Private Shared ReadOnly GetDate As New Regex("\bgetdate\s*\(\s*\)", RegexOptions.IgnoreCase)
    Private Shared ReadOnly ConvertDecimal As New Regex("\bconvert\s*\(\s*(?:decimal|numeric)\s*\(\s*\d+\s*,\s*(\d+)\s*\)\s*,", RegexOptions.IgnoreCase)
    Private Shared ReadOnly Placeholder As New Regex(ChrW(&HE000) & "(\d+)" & ChrW(&HE001))
    Private Shared ReadOnly DateShape As New Regex("^\d{4}-\d\d-\d\d( \d\d:\d\d:\d\d(\.\d+)?)?$")
    ' convert(decimal) comes out of SQLite as text: this mark, the scale, ":" and the rounded value
    Private Const DecimalMark As Char = ChrW(1)

    Private ReadOnly Connection As SqliteConnection

    ' Opens the SQLite file; a new one is first built from the schema (GO lines and -- comments dropped).
    Sub New(path As String, schemaFile As String)
        Dim isNew = Not File.Exists(path)
        Connection = New SqliteConnection("Data Source=" & path)
        Connection.Open()
        If Not isNew Then Return
        Try
            Dim lines = File.ReadAllLines(schemaFile).Where(
                Function(l) l.Trim().ToUpperInvariant() <> "GO" AndAlso Not l.TrimStart().StartsWith("--"))
            Using transaction = Connection.BeginTransaction()
                Execute(String.Join(vbLf, lines), Nothing, New List(Of Result))
                transaction.Commit()
            End Using
        Catch
            Connection.Close()
            File.Delete(path)
            Throw
        End Try
    End Sub

    ' Runs each statement of the batch in order, adding its outcome to results; stops at an error (thrown).
    Sub Execute(sql As String, parameters As Dictionary(Of String, Object), results As List(Of Result))
        SyncLock Connection
            For Each statement In Translate(sql)
                Using command As New SqliteCommand(statement, Connection)
                    If parameters IsNot Nothing Then
                        For Each p In parameters
                            command.Parameters.Add(New SqliteParameter(p.Key, ToSqlite(p.Value)))
                        Next
                    End If
                    Using reader = command.ExecuteReader()
                        results.Add(Read(reader, statement))
                    End Using
                End Using
            Next
        End SyncLock
    End Sub

    ' T-SQL to SQLite statements. Literals are set aside first, so that neither the rewrites nor the
    ' split at ";" touch them: N'..' -> '..', [DB_x].[dbo].t / dbo.t / [dbo].t -> t,
    ' getdate() -> local time now as text, convert(decimal(p,s), x) -> x rounded to s places (marked).
    Friend Shared Function Translate(sql As String) As List(Of String)
        Dim literals As New List(Of String)
        Dim code = Literal.Replace(sql, Function(m)
                                            literals.Add(m.Value.Substring(m.Value.IndexOf("'"c)))
                                            Return ChrW(&HE000) & (literals.Count - 1).ToString() & ChrW(&HE001)
                                        End Function)
        code = Owner.Replace(code, "")
        code = GetDate.Replace(code, "datetime('now','localtime')")
        Dim m2 = ConvertDecimal.Match(code)
        Do While m2.Success
            Dim start = m2.Index + m2.Length
            Dim i = start
            Dim depth = 1
            Do While depth > 0
                If code(i) = "("c Then depth += 1
                If code(i) = ")"c Then depth -= 1
                i += 1
            Loop
            Dim scale = m2.Groups(1).Value
            code = code.Substring(0, m2.Index) & "(char(1)||'" & scale & ":'||round(" &
                   code.Substring(start, i - 1 - start) & "," & scale & "))" & code.Substring(i)
            m2 = ConvertDecimal.Match(code)
        Loop
        Dim statements As New List(Of String)
        For Each part In code.Split(";"c)
            If part.Trim() <> "" Then statements.Add(Placeholder.Replace(part.Trim(), Function(m) literals(Integer.Parse(m.Groups(1).Value))))
        Next
        Return statements
    End Function

    ' Dates are stored as text: 'yyyy-MM-dd' at midnight, else 'yyyy-MM-dd HH:mm:ss'.
    Private Shared Function ToSqlite(v As Object) As Object
        If TypeOf v Is DateTime Then
            Dim d = CDate(v)
            Return d.ToString(If(d.TimeOfDay = TimeSpan.Zero, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"), Invariant)
        ElseIf TypeOf v Is Decimal Then
            Return CDbl(v)
        ElseIf TypeOf v Is Boolean Then
            Return If(CBool(v), 1L, 0L)
        End If
        Return v
    End Function

    Private Shared Function Read(reader As SqliteDataReader, statement As String) As Result
        Dim r As New Result
        If reader.FieldCount = 0 Then
            If Regex.IsMatch(statement, "^(insert|update|delete)\b", RegexOptions.IgnoreCase) Then r.Count = reader.RecordsAffected
            Return r
        End If
        r.Rows = New List(Of Object())
        Do While reader.Read()
            Dim row(reader.FieldCount - 1) As Object
            reader.GetValues(row)
            r.Rows.Add(row)
        Loop
        r.Columns = New List(Of Column)
        For i = 0 To reader.FieldCount - 1
            Dim c As New Column With {.Name = reader.GetName(i)}
            Describe(c, reader.GetDataTypeName(i), r.Rows, i)
            r.Columns.Add(c)
            For Each row In r.Rows
                row(i) = Coerce(row(i), c.Kind)
            Next
        Next
        r.Count = r.Rows.Count
        Return r
    End Function

    ' A declared column type gives the kind; a computed column (no declared type) is typed by its values.
    Private Shared Sub Describe(c As Column, declared As String, rows As List(Of Object()), i As Integer)
        Dim t = declared.ToUpperInvariant()
        If t.Contains("CHAR") OrElse t.Contains("TEXT") Then
            c.Kind = ColumnKind.Text
        ElseIf t.Contains("BIGINT") Then
            c.Kind = ColumnKind.Int64
        ElseIf t.Contains("INT") Then
            c.Kind = ColumnKind.Int32
        ElseIf t.Contains("FLOAT") OrElse t.Contains("REAL") OrElse t.Contains("DOUB") Then
            c.Kind = ColumnKind.Float
        ElseIf t.Contains("DEC") OrElse t.Contains("NUMERIC") Then
            c.Kind = ColumnKind.Decimal
            Dim m = Regex.Match(t, "\(\s*\d+\s*,\s*(\d+)")
            If m.Success Then c.Scale = Integer.Parse(m.Groups(1).Value)
        ElseIf t.Contains("DATE") OrElse t.Contains("TIME") Then
            c.Kind = ColumnKind.DateTime
        Else
            Dim texts = 0, dates = 0, decimals = 0, reals = 0, ints = 0, bigs = 0
            For Each row In rows
                Dim v = row(i)
                If TypeOf v Is String Then
                    Dim s = CStr(v)
                    If s.StartsWith(DecimalMark) Then
                        decimals += 1
                        c.Scale = Math.Max(c.Scale, Integer.Parse(s.Substring(1, s.IndexOf(":"c) - 1)))
                    ElseIf DateShape.IsMatch(s) Then
                        dates += 1
                    Else
                        texts += 1
                    End If
                ElseIf TypeOf v Is Double Then
                    reals += 1
                ElseIf TypeOf v Is Long Then
                    ints += 1
                    If CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue Then bigs += 1
                End If
            Next
            Dim numbers = decimals + reals + ints
            If texts > 0 OrElse (dates > 0 AndAlso numbers > 0) Then
                c.Kind = ColumnKind.Text
            ElseIf dates > 0 Then
                c.Kind = ColumnKind.DateTime
            ElseIf decimals > 0 Then
                c.Kind = ColumnKind.Decimal
            ElseIf reals > 0 Then
                c.Kind = ColumnKind.Float
            ElseIf ints > 0 Then
                c.Kind = If(bigs > 0, ColumnKind.Int64, ColumnKind.Int32)
            Else
                c.Kind = ColumnKind.Text
            End If
        End If
    End Sub

    Private Shared Function Coerce(v As Object, kind As ColumnKind) As Object
        If v Is DBNull.Value OrElse v Is Nothing Then Return DBNull.Value
        Dim s = TryCast(v, String)
        If s IsNot Nothing AndAlso s.StartsWith(DecimalMark) Then
            v = Decimal.Parse(s.Substring(s.IndexOf(":"c) + 1), NumberStyles.Float, Invariant)
        End If
        Select Case kind
            Case ColumnKind.Int32 : Return Convert.ToInt32(v, Invariant)
            Case ColumnKind.Int64 : Return Convert.ToInt64(v, Invariant)
            Case ColumnKind.Float : Return Convert.ToDouble(v, Invariant)
            Case ColumnKind.Decimal : Return Convert.ToDecimal(v, Invariant)
            Case ColumnKind.DateTime
                If TypeOf v Is DateTime Then Return v
                Return DateTime.Parse(Convert.ToString(v, Invariant), Invariant)
            Case Else : Return Convert.ToString(v, Invariant)
        End Select
    End Function
End Class
