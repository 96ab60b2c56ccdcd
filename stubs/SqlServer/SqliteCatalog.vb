' Stand-in for Microsoft SQL Server (TDS on 127.0.0.1, SQL handed to SQLite): one catalog's
' SQLite file, and the running of SQL Server batches in it.

''' <summary>The type a result column has for the client.</summary>
Public Enum ColumnKind
    Int
    Bit
    Text
End Enum

''' <summary>What one statement of a batch gave back.</summary>
Public Class StatementResult

    ''' <summary>The TDS current-command code for the DONE token (SELECT, INSERT, DELETE, UPDATE or 0).</summary>
    Public Property CommandCode As Integer

    ''' <summary>Rows read or changed; -1 when the statement has no count.</summary>
    Public Property RecordsAffected As Integer = -1

    ''' <summary>The result set's column names; Nothing when the statement gave no result set.</summary>
    Public Property ColumnNames As List(Of String)

    Public Property ColumnKinds As List(Of ColumnKind)

    ''' <summary>The rows, each value an Integer, a Boolean, a String or DBNull.</summary>
    Public Property Rows As List(Of Object())

End Class

''' <summary>What a batch gave back: its statements' results, then the error that stopped it, if any.</summary>
Public Class BatchResult

    Public ReadOnly Property Statements As New List(Of StatementResult)

    Public Property ErrorMessage As String

End Class

''' <summary>
''' One catalog: a SQLite file opened on its own connection. Runs batches of statements
''' separated by semicolons, with @name parameters, and takes UPDATE on a view over one table
''' as an UPDATE of that table.
''' </summary>
Public Class SqliteCatalog
    Implements IDisposable

    Public Const SelectCommand As Integer = &HC1
    Public Const InsertCommand As Integer = &HC3
    Public Const DeleteCommand As Integer = &HC4
    Public Const UpdateCommand As Integer = &HC5

    ''' <summary>A table or view name as written in SQL: [bracketed], "quoted" or plain.</summary>
    Private Const NamePattern As String = "(\[[^\]]*\]|""[^""]*""|[\w$#]+)"

    Private ReadOnly connection As SqliteConnection

    Public Sub New(filePath As String)
        connection = New SqliteConnection("Data Source=" & filePath)
        connection.Open()
    End Sub

    ''' <summary>
    ''' Runs every statement of the batch in order. The first failing statement ends the batch;
    ''' its message is kept in the result.
    ''' </summary>
    Public Function RunBatch(batchText As String, parameters As Dictionary(Of String, Object)) As BatchResult
        Dim result As New BatchResult()
        For Each statementText As String In SplitStatements(batchText)
            Try
                result.Statements.Add(RunStatement(statementText, parameters))
            Catch ex As Exception
                result.ErrorMessage = MessageOf(ex)
                Exit For
            End Try
        Next
        Return result
    End Function

    ''' <summary>
    ''' Splits a batch on the semicolons that stand outside quotes, brackets and comments.
    ''' Each statement comes back without the whitespace and comments before it; empty ones are dropped.
    ''' </summary>
    Public Shared Function SplitStatements(batchText As String) As List(Of String)
        Dim statements As New List(Of String)
        Dim start As Integer = 0
        Dim position As Integer = 0
        While position < batchText.Length
            Dim character As Char = batchText(position)
            Dim nextCharacter As Char = If(position + 1 < batchText.Length, batchText(position + 1), ControlChars.NullChar)
            If character = "'"c OrElse character = """"c OrElse character = "["c Then
                Dim closing As Char = If(character = "["c, "]"c, character)
                Dim closeAt As Integer = batchText.IndexOf(closing, position + 1)
                position = If(closeAt < 0, batchText.Length, closeAt + 1)
            ElseIf character = "-"c AndAlso nextCharacter = "-"c Then
                Dim lineEnd As Integer = batchText.IndexOf(ControlChars.Lf, position)
                position = If(lineEnd < 0, batchText.Length, lineEnd + 1)
            ElseIf character = "/"c AndAlso nextCharacter = "*"c Then
                Dim commentEnd As Integer = batchText.IndexOf("*/", position + 2, StringComparison.Ordinal)
                position = If(commentEnd < 0, batchText.Length, commentEnd + 2)
            ElseIf character = ";"c Then
                AddStatement(statements, batchText.Substring(start, position - start))
                position += 1
                start = position
            Else
                position += 1
            End If
        End While
        AddStatement(statements, batchText.Substring(start))
        Return statements
    End Function

    Private Shared Sub AddStatement(statements As List(Of String), statementText As String)
        Do
            statementText = statementText.TrimStart()
            If statementText.StartsWith("--", StringComparison.Ordinal) Then
                Dim lineEnd As Integer = statementText.IndexOf(ControlChars.Lf)
                statementText = If(lineEnd < 0, "", statementText.Substring(lineEnd + 1))
            ElseIf statementText.StartsWith("/*", StringComparison.Ordinal) Then
                Dim commentEnd As Integer = statementText.IndexOf("*/", 2, StringComparison.Ordinal)
                statementText = If(commentEnd < 0, "", statementText.Substring(commentEnd + 2))
            Else
                Exit Do
            End If
        Loop
        statementText = statementText.TrimEnd()
        If statementText.Length > 0 Then statements.Add(statementText)
    End Sub

    Private Function RunStatement(statementText As String, parameters As Dictionary(Of String, Object)) As StatementResult
        Dim keyword As String = Regex.Match(statementText, "^\w+").Value.ToUpperInvariant()
        If keyword = "UPDATE" Then statementText = RedirectViewUpdate(statementText)
        Dim result As New StatementResult()
        Using command As New SqliteCommand(statementText, connection)
            If parameters IsNot Nothing Then
                For Each parameter As KeyValuePair(Of String, Object) In parameters
                    command.Parameters.AddWithValue(parameter.Key, parameter.Value)
                Next
            End If
            Using reader As SqliteDataReader = command.ExecuteReader()
                If reader.FieldCount > 0 Then
                    ReadResultSet(reader, result)
                    result.CommandCode = SelectCommand
                    result.RecordsAffected = result.Rows.Count
                ElseIf keyword = "INSERT" OrElse keyword = "UPDATE" OrElse keyword = "DELETE" Then
                    result.CommandCode = If(keyword = "INSERT", InsertCommand, If(keyword = "UPDATE", UpdateCommand, DeleteCommand))
                    result.RecordsAffected = reader.RecordsAffected
                End If
            End Using
        End Using
        Return result
    End Function

    ''' <summary>
    ''' When the statement updates a view, points it at the view's base table instead
    ''' (the first table named after FROM in the view's definition).
    ''' </summary>
    Private Function RedirectViewUpdate(statementText As String) As String
        Dim target As Match = Regex.Match(statementText, "^UPDATE\s+" & NamePattern, RegexOptions.IgnoreCase)
        If Not target.Success Then Return statementText
        Dim viewName As String = target.Groups(1).Value.Trim("["c, "]"c, """"c)
        Dim viewSql As String
        Using command As New SqliteCommand("SELECT sql FROM sqlite_master WHERE type = 'view' AND name = @name COLLATE NOCASE", connection)
            command.Parameters.AddWithValue("@name", viewName)
            viewSql = TryCast(command.ExecuteScalar(), String)
        End Using
        If viewSql Is Nothing Then Return statementText
        Dim source As Match = Regex.Match(viewSql, "\bFROM\s+" & NamePattern, RegexOptions.IgnoreCase)
        If Not source.Success Then Return statementText
        Dim nameGroup As Group = target.Groups(1)
        Return statementText.Substring(0, nameGroup.Index) & source.Groups(1).Value & statementText.Substring(nameGroup.Index + nameGroup.Length)
    End Function

    ''' <summary>
    ''' Reads the whole result set. A column's kind comes from its declared type; a column
    ''' with no declared type takes the kind of its first non-null value.
    ''' </summary>
    Private Shared Sub ReadResultSet(reader As SqliteDataReader, result As StatementResult)
        Dim columnCount As Integer = reader.FieldCount
        Dim declaredTypes(columnCount - 1) As String
        Dim declaredText(columnCount - 1) As Boolean
        result.ColumnNames = New List(Of String)
        For column As Integer = 0 To columnCount - 1
            result.ColumnNames.Add(reader.GetName(column))
            declaredTypes(column) = reader.GetDataTypeName(column)
            declaredText(column) = Not String.IsNullOrEmpty(declaredTypes(column)) AndAlso KindOfDeclaredType(declaredTypes(column)) = ColumnKind.Text
        Next
        result.Rows = New List(Of Object())
        While reader.Read()
            Dim values(columnCount - 1) As Object
            For column As Integer = 0 To columnCount - 1
                values(column) = ReadValue(reader, column, declaredText(column))
            Next
            result.Rows.Add(values)
        End While

        result.ColumnKinds = New List(Of ColumnKind)
        For column As Integer = 0 To columnCount - 1
            Dim kind As ColumnKind = KindOfDeclaredType(declaredTypes(column))
            If String.IsNullOrEmpty(declaredTypes(column)) Then
                For Each row As Object() In result.Rows
                    If Not IsDBNull(row(column)) Then
                        kind = KindOfValue(row(column))
                        Exit For
                    End If
                Next
            End If
            result.ColumnKinds.Add(kind)
            For Each row As Object() In result.Rows
                row(column) = ConvertValue(row(column), kind)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reads one value. Text columns are read as the stored text where there is one, so that
    ''' declared types such as datetime are not parsed on the way.
    ''' </summary>
    Private Shared Function ReadValue(reader As SqliteDataReader, column As Integer, declaredText As Boolean) As Object
        If reader.IsDBNull(column) Then Return DBNull.Value
        If declaredText Then
            Try
                Return reader.GetString(column)
            Catch ex As InvalidCastException
                Return reader.GetValue(column)
            End Try
        End If
        Return reader.GetValue(column)
    End Function

    Private Shared Function KindOfDeclaredType(declaredType As String) As ColumnKind
        Dim baseName As String = If(declaredType, "").Split("("c)(0).Trim().ToLowerInvariant()
        Select Case baseName
            Case "int", "integer", "smallint", "bigint"
                Return ColumnKind.Int
            Case "bit"
                Return ColumnKind.Bit
            Case Else
                Return ColumnKind.Text
        End Select
    End Function

    Private Shared Function KindOfValue(value As Object) As ColumnKind
        If TypeOf value Is Long OrElse TypeOf value Is Integer OrElse TypeOf value Is Short Then Return ColumnKind.Int
        If TypeOf value Is Boolean Then Return ColumnKind.Bit
        Return ColumnKind.Text
    End Function

    Private Shared Function ConvertValue(value As Object, kind As ColumnKind) As Object
        If IsDBNull(value) Then Return DBNull.Value
        Select Case kind
            Case ColumnKind.Int
                Return Convert.ToInt32(value, CultureInfo.InvariantCulture)
            Case ColumnKind.Bit
                Return Convert.ToBoolean(value, CultureInfo.InvariantCulture)
            Case Else
                Return Convert.ToString(value, CultureInfo.InvariantCulture)
        End Select
    End Function

    ''' <summary>SQLite's own message, without the generic first line Mono.Data.Sqlite puts before it.</summary>
    Private Shared Function MessageOf(ex As Exception) As String
        Dim message As String = ex.Message
        If TypeOf ex Is SqliteException Then
            Dim lineEnd As Integer = message.IndexOf(ControlChars.Lf)
            If lineEnd >= 0 Then message = message.Substring(lineEnd + 1)
        End If
        Return message.Trim()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        connection.Dispose()
    End Sub

End Class
