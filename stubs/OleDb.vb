' Stand-in for the ACE OLE DB provider (System.Data.OleDb), which Mono does not implement.
' It holds only the members that the program calls and hands the SQL work to SQLite through
' Mono.Data.Sqlite. The Access SQL that the forms send is turned into SQLite SQL on the way:
' @name and ? placeholders by position, #MM/dd/yyyy# dates, &, Mid, Month, Year, Format, Top N,
' AUTOINCREMENT, saved queries (MSysQueries) and BACKUP/RESTORE DATABASE as file copies.
' The file that Data Source names is made from CSMMDB.sql beside the program when it is absent.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Date] = 7
    End Enum

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = name, .Value = value}
            Add(p)
            Return p
        End Function

        Public Overloads Function Add(ByVal name As String, ByVal type As OleDbType) As OleDbParameter
            ' The type argument is ignored and the parameter carries no type. The real
            ' OleDbParameterCollection.Add(name, OleDbType) creates a parameter of that OleDbType.
            Return AddWithValue(name, Nothing)
        End Function
    End Class

    Public Class OleDbConnection
        Friend Db As SqliteConnection
        Public Property ConnectionString As String

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(MonthFunction))
            SqliteFunction.RegisterFunction(GetType(YearFunction))
            SqliteFunction.RegisterFunction(GetType(FormatFunction))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Db Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Friend ReadOnly Property FileName As String
            Get
                Return Path.GetFullPath(Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value)
            End Get
        End Property

        Public Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim isNew As Boolean = Not File.Exists(FileName)
            Db = New SqliteConnection("Data Source=" & FileName)
            Db.Open()
            If isNew Then
                Using c As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CSMMDB.sql")), Db)
                    c.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Private Shared ReadOnly DateColumns As String = "ColDate|ColMonth|ConDate|ExDate"

        Public Sub New()
        End Sub

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            CommandText = sql
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Dim m As Match = Regex.Match(CommandText, "^\s*(BACKUP|RESTORE) DATABASE \S+ (?:TO|FROM) DISK = '((?:[^']|'')*)'", RegexOptions.IgnoreCase)
            If m.Success Then Return CopyDatabase(m.Groups(1).Value.ToUpper = "BACKUP", m.Groups(2).Value.Replace("''", "'"))
            Using c As SqliteCommand = Prepare()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Dim r As OleDbDataReader = ExecuteReader()
            If Not r.Read() Then Return Nothing
            Return r(0)
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Using c As SqliteCommand = Prepare(), r As SqliteDataReader = c.ExecuteReader()
                Return New OleDbDataReader(r)
            End Using
        End Function

        Private Function CopyDatabase(ByVal backup As Boolean, ByVal target As String) As Integer
            Dim dbFile As String = Connection.FileName
            If backup Then
                File.Copy(dbFile, target, True)
            Else
                Connection.Close()
                File.Copy(target, dbFile, True)
                Connection.Open()
            End If
            Return 0
        End Function

        ' Turns the command into SQLite SQL with its values bound, each placeholder by position.
        Private Function Prepare() As SqliteCommand
            If Connection Is Nothing OrElse Connection.Db Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Dim sql As String = CommandText.Trim()
            Dim m As Match = Regex.Match(sql, "^exec\s+(\w+)$", RegexOptions.IgnoreCase)
            If CommandType = CommandType.StoredProcedure OrElse m.Success Then
                Using q As New SqliteCommand("select SQL from MSysQueries where Name=@n", Connection.Db)
                    q.Parameters.AddWithValue("@n", If(m.Success, m.Groups(1).Value, sql))
                    sql = q.ExecuteScalar()
                End Using
                If sql Is Nothing Then Throw New InvalidOperationException("No saved query named " & CommandText)
            End If
            Dim names As New List(Of String)
            m = Regex.Match(sql, "^PARAMETERS\s+([^;]*);", RegexOptions.IgnoreCase)
            If m.Success Then
                For Each n As String In m.Groups(1).Value.Split(","c)
                    names.Add(n.Trim().ToLower())
                Next
                sql = sql.Substring(m.Length)
            End If
            Dim top As Match = Regex.Match(sql, "^\s*select\s+top\s+(\d+)\s", RegexOptions.IgnoreCase)
            If top.Success Then sql = "select " & sql.Substring(top.Length) & " LIMIT " & top.Groups(1).Value
            Dim isDate As New List(Of Boolean)
            Dim insertColumns As String() = Nothing
            m = Regex.Match(sql, "^\s*insert\s+into\s+\S+\s*\(([^)]*)\)\s*values\s*\(", RegexOptions.IgnoreCase)
            If m.Success Then insertColumns = m.Groups(1).Value.Split(","c)
            Dim parts As String() = Regex.Split(sql, "('(?:[^']|'')*')")
            For i As Integer = 0 To parts.Length - 1 Step 2
                Dim p As String = parts(i)
                p = Regex.Replace(p, "#(\d+)/(\d+)/(\d+)#", "'$3-$1-$2 00:00:00'")
                p = Regex.Replace(p, "(\w+)\s+AUTOINCREMENT\s+PRIMARY\s+KEY", "$1 INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
                p = Regex.Replace(p, "\bmid\s*\(", "substr(", RegexOptions.IgnoreCase).Replace("&", "||")
                parts(i) = Regex.Replace(p, "@\w+|\?", Function(ph As Match)
                                                         Dim name As String = If(ph.Value = "?", "?" & names.Count, ph.Value.ToLower())
                                                         If Not names.Contains(name) Then names.Add(name)
                                                         Dim k As Integer = names.IndexOf(name)
                                                         While isDate.Count <= k : isDate.Add(False) : End While
                                                         Dim column As String = Regex.Match(p.Substring(0, ph.Index), "(\w+)\]?\s*(?:=|<|>|<=|>=|<>)\s*$").Groups(1).Value
                                                         If insertColumns IsNot Nothing AndAlso k < insertColumns.Length Then column = insertColumns(k).Trim()
                                                         If Regex.IsMatch(column, "^(" & DateColumns & ")$", RegexOptions.IgnoreCase) Then isDate(k) = True
                                                         Return "@p" & k
                                                     End Function)
            Next
            Dim c As New SqliteCommand(String.Join("", parts), Connection.Db)
            For k As Integer = 0 To names.Count - 1
                ' A placeholder with no parameter behind it is bound as null here. The Access
                ' provider instead fails with "No value given for one or more required
                ' parameters".
                Dim v As Object = If(k < Parameters.Count, Parameters(k).Value, Nothing)
                If TypeOf v Is Date OrElse (k < isDate.Count AndAlso isDate(k) AndAlso TypeOf v Is String) Then v = CDate(v).ToString("yyyy-MM-dd HH:mm:ss")
                If TypeOf v Is Boolean Then v = If(v, 1, 0)
                c.Parameters.AddWithValue("@p" & k, If(v, DBNull.Value))
            Next
            Return c
        End Function
    End Class

    ' Rows are read whole when the command runs. ISO date text comes back as Date and
    ' whole numbers as Integer where they fit, as the Access engine gives them.
    Public Class OleDbDataReader
        Inherits Common.DbDataReader

        Private ReadOnly Names As New List(Of String)
        Private ReadOnly Types As New List(Of Type)
        Private ReadOnly Rows As New List(Of Object())
        Private Position As Integer = -1

        Friend Sub New(ByVal r As SqliteDataReader)
            For i As Integer = 0 To r.FieldCount - 1
                Names.Add(r.GetName(i))
                Types.Add(Nothing)
            Next
            While r.Read()
                Dim row(r.FieldCount - 1) As Object
                For i As Integer = 0 To r.FieldCount - 1
                    Dim v As Object = r.GetValue(i)
                    If TypeOf v Is String AndAlso Regex.IsMatch(v, "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d$") Then v = Date.ParseExact(v, "yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
                    If TypeOf v Is Long AndAlso v >= Integer.MinValue AndAlso v <= Integer.MaxValue Then v = CInt(v)
                    If Not Convert.IsDBNull(v) Then
                        If Types(i) Is Nothing Then
                            Types(i) = v.GetType()
                        ElseIf Types(i) IsNot v.GetType() Then
                            Types(i) = GetType(Object)
                        End If
                    End If
                    row(i) = v
                Next
                Rows.Add(row)
            End While
        End Sub

        Public Overrides Function Read() As Boolean
            Position += 1
            Return Position < Rows.Count
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return Rows(Position)(ordinal)
        End Function

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Dim i As Integer = Names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New IndexOutOfRangeException(name)
            Return i
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return Names(ordinal)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return If(Types(ordinal), GetType(Object))
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, Names.Count)
            Array.Copy(Rows(Position), values, n)
            Return n
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return Convert.IsDBNull(GetValue(ordinal))
        End Function

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return Names.Count
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return Rows.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                ' IsClosed turns True once Read has passed the last row. The real OleDbDataReader
                ' stays open until Close is called.
                Return Position >= Rows.Count
            End Get
        End Property

        Public Overrides Function NextResult() As Boolean
            Position = Rows.Count
            Return False
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            ' This gives Nothing. The real reader returns a DataTable describing each column of
            ' the result.
            Return Nothing
        End Function

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return -1
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New Common.DbEnumerator(Me)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return GetFieldType(ordinal).Name
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            ' The typed getters convert with Visual Basic rules, so GetString on an Integer column
            ' gives its digits. The real reader throws InvalidCastException when the stored type
            ' differs.
            Return GetValue(ordinal)
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return GetValue(ordinal)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            ' GetBytes and GetChars always throw here, while the real reader copies the column's
            ' data into the buffer.
            Throw New NotSupportedException()
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return GetValue(ordinal)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Throw New NotSupportedException()
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return GetValue(ordinal)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return GetValue(ordinal)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return GetValue(ordinal)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return GetValue(ordinal)
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return GetValue(ordinal)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return GetValue(ordinal)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return GetValue(ordinal)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return GetValue(ordinal)
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return GetValue(ordinal)
        End Function
    End Class

    ' Month(x), Year(x) and Format(x,'MM-YYYY') of the Access SQL, for SQLite.
    <SqliteFunction(Name:="month", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class MonthFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return If(IsDBNull(args(0)), args(0), CDate(args(0)).Month)
        End Function
    End Class

    <SqliteFunction(Name:="year", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class YearFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return If(IsDBNull(args(0)), args(0), CDate(args(0)).Year)
        End Function
    End Class

    <SqliteFunction(Name:="format", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class FormatFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return If(IsDBNull(args(0)), args(0), Microsoft.VisualBasic.Format(CDate(args(0)), args(1).ToString().Replace("Y", "y")))
        End Function
    End Class
End Namespace
