' The SQLite side of the SQL Server stand-in: it runs T-SQL on one SQLite connection, bridging only
' what WelnoZo's SQL needs: + beside a string literal concatenates, 'True'/'False' are bit 1/0,
' a MM-dd-yyyy date string is a date, LIKE ignores case, N'' literals, and stored procedures.
' A text that does not convert to an INT or BIT column's type is refused, as SQL Server does.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Public Enum ColumnKind
    Int
    BigInt
    Bit
    Float
    DateTime
    NVarChar
End Enum

Public Class ResultSet
    Public Names As New List(Of String)
    Public Kinds As New List(Of ColumnKind)
    Public Rows As New List(Of Object())
End Class

Public Class Database
    Private ReadOnly connection As SqliteConnection
    Private ReadOnly procedures As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly gate As New Object

    Public Sub New(file As String, schemaFiles As String())
        Dim isNew = Not IO.File.Exists(file)
        connection = New SqliteConnection("Data Source=" & file)
        connection.Open()
        connection.CreateFunction(Of String, Object, Object)("like", AddressOf SqlLike)
        Execute("PRAGMA foreign_keys = ON", Nothing)
        For Each schema In schemaFiles
            For Each batch In Regex.Split(IO.File.ReadAllText(schema), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If batch.Trim() = "" Then Continue For
                If isNew OrElse IsCreateProcedure(batch) Then Execute(batch, Nothing)
            Next
        Next
        RefuseTextInNumberColumns()
    End Sub

    ''' <summary>
    ''' SQLite keeps a text that its INT or BIT column cannot convert; SQL Server refuses it. A
    ''' trigger (for this connection only) on each table ends such an INSERT or UPDATE with an error.
    ''' </summary>
    Private Sub RefuseTextInNumberColumns()
        Dim tables = Execute("SELECT name FROM sqlite_master WHERE type = 'table'", Nothing)(0).Rows.Select(Function(r) CStr(r(0))).ToList()
        For Each table In tables
            Dim columns = Execute($"SELECT name, type FROM pragma_table_info('{table}')", Nothing)(0).Rows.
                Where(Function(r) {ColumnKind.Int, ColumnKind.Bit}.Contains(KindOf(CStr(r(1))))).
                Select(Function(r) $"typeof(NEW.{r(0)}) = 'text'").ToList()
            If columns.Count = 0 Then Continue For
            For Each action In {"INSERT", "UPDATE"}
                Execute($"CREATE TEMP TRIGGER {table}_{action}_number BEFORE {action} ON main.{table} WHEN {String.Join(" OR ", columns)} " &
                        $"BEGIN SELECT RAISE(ABORT, 'Conversion failed when converting a text value to the data type of a column of {table}.'); END", Nothing)
            Next
        Next
    End Sub

    ''' <summary>Runs a batch; gives its result sets and the count of rows it changed.</summary>
    Public Function Execute(sql As String, parameters As IDictionary(Of String, Object), Optional ByRef rowsAffected As Integer = 0) As List(Of ResultSet)
        Dim results As New List(Of ResultSet)
        If IsCreateProcedure(sql) Then
            Dim m = Regex.Match(sql, "^\s*CREATE\s+PROC(?:EDURE)?\s+(?:\[?dbo\]?\.)?\[?(\w+)\]?.*?\bAS\b(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            SyncLock gate
                ' A procedure lives only in this dictionary, not in the database file, and a
                ' repeated CREATE replaces it without error, while SQL Server refuses a procedure
                ' name that already exists.
                procedures(m.Groups(1).Value) = m.Groups(2).Value
            End SyncLock
            Return results
        End If
        SyncLock gate
            Using command = connection.CreateCommand()
                command.CommandText = Translate(sql)
                If parameters IsNot Nothing Then
                    For Each p In parameters
                        command.Parameters.AddWithValue(p.Key, If(BridgeValue(p.Value), DBNull.Value))
                    Next
                End If
                Using reader = command.ExecuteReader()
                    Do
                        If reader.FieldCount > 0 Then results.Add(ReadResult(reader))
                    Loop While reader.NextResult()
                    rowsAffected = Math.Max(reader.RecordsAffected, 0)
                End Using
            End Using
        End SyncLock
        Return results
    End Function

    Public Function ProcedureBody(name As String) As String
        SyncLock gate
            Dim body As String = Nothing
            procedures.TryGetValue(name.Replace("[", "").Replace("]", "").Replace("dbo.", ""), body)
            Return body
        End SyncLock
    End Function

    Private Shared Function IsCreateProcedure(sql As String) As Boolean
        Return Regex.IsMatch(sql, "^\s*CREATE\s+PROC", RegexOptions.IgnoreCase)
    End Function

    Private Shared Function ReadResult(reader As SqliteDataReader) As ResultSet
        Dim result As New ResultSet
        Dim declared(reader.FieldCount - 1) As String
        For i = 0 To reader.FieldCount - 1
            result.Names.Add(reader.GetName(i))
            Dim typeName = reader.GetDataTypeName(i)
            If Not {"INTEGER", "REAL", "TEXT", "BLOB"}.Contains(typeName) Then declared(i) = typeName
        Next
        While reader.Read()
            Dim row(reader.FieldCount - 1) As Object
            For i = 0 To reader.FieldCount - 1
                row(i) = If(reader.IsDBNull(i), Nothing, reader.GetValue(i))
                If declared(i) Is Nothing AndAlso row(i) IsNot Nothing Then declared(i) = reader.GetDataTypeName(i)
            Next
            result.Rows.Add(row)
        End While
        For i = 0 To reader.FieldCount - 1
            result.Kinds.Add(KindOf(If(declared(i), "")))
        Next
        Return result
    End Function

    ''' <summary>A declared type decides the column's type; an expression's values decide otherwise.</summary>
    Private Shared Function KindOf(typeName As String) As ColumnKind
        Dim t = typeName.ToUpperInvariant()
        ' A column declared INTEGER is reported as BigInt, while SQL Server treats INTEGER as a
        ' 32-bit int.
        If t = "INTEGER" Then Return ColumnKind.BigInt
        If t.StartsWith("BIT") Then Return ColumnKind.Bit
        If t.Contains("INT") Then Return ColumnKind.Int
        If t.Contains("DATE") Then Return ColumnKind.DateTime
        If t = "REAL" OrElse t.Contains("FLOAT") OrElse t.Contains("DECIMAL") OrElse t.Contains("NUMERIC") OrElse t.Contains("MONEY") Then Return ColumnKind.Float
        Return ColumnKind.NVarChar
    End Function

    Private Shared ReadOnly DateText As New Regex("^(\d{2})-(\d{2})-(\d{4})$")

    Private Shared Function BridgeValue(value As Object) As Object
        Dim text = TryCast(value, String)
        If text Is Nothing Then Return value
        ' Every string parameter spelled True or False becomes 1 or 0, and every MM-dd-yyyy string
        ' becomes a date, whatever column it goes to, while SQL Server keeps such text unchanged
        ' in an NVARCHAR column.
        If String.Equals(text, "True", StringComparison.OrdinalIgnoreCase) Then Return 1L
        If String.Equals(text, "False", StringComparison.OrdinalIgnoreCase) Then Return 0L
        Dim m = DateText.Match(text)
        If m.Success Then Return $"{m.Groups(3).Value}-{m.Groups(1).Value}-{m.Groups(2).Value} 00:00:00"
        Return text
    End Function

    ''' <summary>Rewrites the T-SQL forms that SQLite reads otherwise; string literals stay as they are.</summary>
    Public Shared Function Translate(sql As String) As String
        Dim tokens = Regex.Matches(sql, "'(?:[^']|'')*'|\+|[^'+]+").Cast(Of Match)().Select(Function(m) m.Value).ToList()
        Dim isLiteral = Function(i As Integer) i >= 0 AndAlso i < tokens.Count AndAlso tokens(i).StartsWith("'")
        Dim output As New StringBuilder
        For i = 0 To tokens.Count - 1
            Dim token = tokens(i)
            If token = "+" Then
                Dim before = i - 1, after = i + 1
                If before >= 0 AndAlso tokens(before).Trim() = "" Then before -= 1
                If after < tokens.Count AndAlso tokens(after).Trim() = "" Then after += 1
                ' A + with no string literal on either side stays +, and SQLite treats that as
                ' numeric addition even between two text columns, where SQL Server concatenates.
                token = If(isLiteral(before) OrElse isLiteral(after), "||", "+")
            ElseIf isLiteral(i) Then
                If String.Equals(token, "'True'", StringComparison.OrdinalIgnoreCase) Then token = "1"
                If String.Equals(token, "'False'", StringComparison.OrdinalIgnoreCase) Then token = "0"
            ElseIf isLiteral(i + 1) Then
                token = Regex.Replace(token, "(?<![\w@#])N$", "")
            End If
            output.Append(token)
        Next
        Return output.ToString()
    End Function

    ''' <summary>LIKE as SQL Server's default collation has it: % and _ are wildcards, case is ignored.</summary>
    Private Shared Function SqlLike(pattern As String, value As Object) As Object
        If pattern Is Nothing OrElse value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
        Dim expression As New StringBuilder("^")
        For Each c In pattern
            ' Square brackets are matched literally here, while SQL Server's LIKE treats [abc] and
            ' [^abc] as character sets.
            expression.Append(If(c = "%"c, ".*", If(c = "_"c, ".", Regex.Escape(c))))
        Next
        Dim text = Convert.ToString(value, CultureInfo.InvariantCulture)
        Return If(Regex.IsMatch(text, expression.Append("$").ToString(), RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant), 1L, 0L)
    End Function
End Class
