Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' The databases of the SQL Server stand-in: one data file each in its data folder, read anew for
''' every query. A file holds "created" and the database's creation date, then its tables, each
''' begun by a line "table", name and creation date, a line of columns as name:type (int, text,
''' decimal, date) and a line a row; fields are tab-separated and an empty field is NULL.
''' </summary>
Public Class Catalog
    Private ReadOnly Folder As String

    Public Sub New(ByVal folder As String)
        Me.Folder = folder
    End Sub

    Public Function Exists(ByVal database As String) As Boolean
        Return Names().Contains(database, StringComparer.OrdinalIgnoreCase)
    End Function

    Private Function Names() As IEnumerable(Of String)
        Return Directory.GetFiles(Folder, "*.txt").Select(Function(f) Path.GetFileNameWithoutExtension(f)).OrderBy(Function(n) n, StringComparer.OrdinalIgnoreCase)
    End Function

    ''' <summary>The tables of a database, with its sysobjects and the server's sysdatabases.</summary>
    Private Function Load(ByVal database As String) As DataSet
        Dim tables As New DataSet
        Dim sysdatabases = tables.Tables.Add("sysdatabases")
        sysdatabases.Columns.Add("name", GetType(String))
        sysdatabases.Columns.Add("crdate", GetType(Date))
        For Each name In Names()
            Dim created = File.ReadLines(Path.Combine(Folder, name & ".txt")).First(Function(l) l.StartsWith("created" & vbTab)).Split(ControlChars.Tab)(1)
            sysdatabases.Rows.Add(name, Date.Parse(created, CultureInfo.InvariantCulture))
        Next
        Dim sysobjects = tables.Tables.Add("sysobjects")
        sysobjects.Columns.Add("name", GetType(String))
        sysobjects.Columns.Add("crdate", GetType(Date))
        sysobjects.Columns.Add("type", GetType(String))

        Dim table As DataTable = Nothing
        For Each line In File.ReadLines(Path.Combine(Folder, Names().First(Function(n) String.Equals(n, database, StringComparison.OrdinalIgnoreCase)) & ".txt"))
            Dim fields = line.Split(ControlChars.Tab)
            If line.Trim() = "" OrElse line.StartsWith("#") OrElse fields(0) = "created" Then Continue For
            If fields(0) = "table" Then
                table = tables.Tables.Add(fields(1))
                sysobjects.Rows.Add(fields(1), Date.Parse(fields(2), CultureInfo.InvariantCulture), "U")
            ElseIf table.Columns.Count = 0 Then
                For Each column In fields
                    Dim parts = column.Split(":"c)
                    table.Columns.Add(parts(0), ColumnTypes(parts(1)))
                Next
            Else
                Dim row = table.NewRow()
                For i = 0 To fields.Length - 1
                    If fields(i) <> "" Then row(i) = Convert.ChangeType(fields(i), table.Columns(i).DataType, CultureInfo.InvariantCulture)
                Next
                table.Rows.Add(row)
            End If
        Next
        Return tables
    End Function

    Private Shared ReadOnly ColumnTypes As New Dictionary(Of String, Type) From {
        {"int", GetType(Integer)}, {"text", GetType(String)}, {"decimal", GetType(Decimal)}, {"date", GetType(Date)}}

    Private Shared ReadOnly SelectStatement As New Regex(
        "^\s*SELECT\s+(?<columns>.+?)\s+FROM\s+(?<table>""(?:[^""]|"""")+""|\[[^\]]+\]|\w+)(?:\s+WHERE\s+(?<where>.+?))?\s*;?\s*$",
        RegexOptions.IgnoreCase Or RegexOptions.Singleline)

    ''' <summary>
    ''' Answers "SELECT columns FROM table [WHERE condition]": the condition, with the parameters'
    ''' values put in, filters the rows as a DataTable expression.
    ''' </summary>
    Public Function Query(ByVal database As String, ByVal sql As String, ByVal parameters As Dictionary(Of String, Object)) As DataTable
        Dim statement = SelectStatement.Match(sql)
        If Not statement.Success Then Throw New SqlError(102, "Incorrect syntax near '" & sql.Trim().Split(" "c)(0) & "'. Only SELECT columns FROM table [WHERE condition] is answered here.")
        Dim tableName = statement.Groups("table").Value
        If tableName.StartsWith("""") Then tableName = tableName.Substring(1, tableName.Length - 2).Replace("""""", """")
        tableName = tableName.Trim("["c, "]"c)
        Dim tables = Load(database)
        If Not tables.Tables.Contains(tableName) Then Throw New SqlError(208, "Invalid object name '" & tableName & "'.")
        Dim table = tables.Tables(tableName)

        Dim condition = statement.Groups("where").Value
        For Each parameter In parameters
            condition = Regex.Replace(condition, Regex.Escape(parameter.Key) & "\b", Literal(parameter.Value).Replace("$", "$$"), RegexOptions.IgnoreCase)
        Next
        Dim rows As DataRow()
        Try
            rows = table.Select(condition)
        Catch ex As Exception When TypeOf ex Is EvaluateException OrElse TypeOf ex Is SyntaxErrorException
            Throw New SqlError(102, "Incorrect syntax near '" & condition & "': " & ex.Message)
        End Try

        Dim result = table.Clone()
        For Each row In rows
            result.ImportRow(row)
        Next
        Dim columns = statement.Groups("columns").Value.Trim()
        If columns = "*" Then Return result
        Dim wanted = columns.Split(","c).Select(Function(c) c.Trim().Trim("["c, "]"c)).ToArray()
        For Each name In wanted
            If Not result.Columns.Contains(name) Then Throw New SqlError(207, "Invalid column name '" & name & "'.")
        Next
        Dim projected = New DataView(result).ToTable(False, wanted.Select(Function(n) result.Columns(n).ColumnName).ToArray())
        For i = 0 To wanted.Length - 1
            projected.Columns(i).ColumnName = wanted(i)
        Next
        Return projected
    End Function

    ''' <summary>A value written as a DataTable expression literal.</summary>
    Private Shared Function Literal(ByVal value As Object) As String
        If value Is Nothing OrElse value Is DBNull.Value Then Return "NULL"
        If TypeOf value Is Date Then Return "#" & CDate(value).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture) & "#"
        If TypeOf value Is String Then Return "'" & CStr(value).Replace("'", "''") & "'"
        Return Convert.ToString(value, CultureInfo.InvariantCulture)
    End Function
End Class

''' <summary>An error that the stand-in reports to the client as SQL Server would.</summary>
Public Class SqlError
    Inherits Exception
    Public ReadOnly Number As Integer

    Public Sub New(ByVal number As Integer, ByVal message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class
