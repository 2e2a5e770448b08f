' Stands in for ADODB (Microsoft ActiveX Data Objects) on a Jet (Access) database: the members the
' program calls, on a SQLite file read through Mono.Data.Sqlite. The Jet SQL the program writes is
' translated when it runs (see JetSql). A recordset holds all its rows in memory, like ADO's
' client cursor, so counts, bookmarks, positions, clones and Find work on it.

Namespace ADODB

    Public Enum CursorLocationEnum
        adUseServer = 2
        adUseClient = 3
    End Enum

    Public Enum CursorTypeEnum
        adOpenUnspecified = -1
        adOpenForwardOnly = 0
    End Enum

    Public Enum LockTypeEnum
        adLockUnspecified = -1
        adLockReadOnly = 1
    End Enum

    Public Enum DataTypeEnum
        adInteger = 3
        adDouble = 5
        adVarChar = 200
        adVarWChar = 202
    End Enum

    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum

    Public Enum SearchDirectionEnum
        adSearchBackward = -1
        adSearchForward = 1
    End Enum

    Public Class Connection
        Friend Db As Mono.Data.Sqlite.SqliteConnection

        ''' <summary>1 when open, 0 when closed (ObjectStateEnum).</summary>
        Public ReadOnly Property State As Integer
            Get
                Return If(Db Is Nothing, 0, 1)
            End Get
        End Property

        ''' <summary>Opens the file named by "Data Source=" in a Jet connection string. Like Jet, a
        ''' missing file raises instead of being created.</summary>
        Public Sub Open(ByVal ConnectionString As String)
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(ConnectionString, "Data Source\s*=([^;]*)", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim path As String = m.Groups(1).Value.Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
            If Not m.Success OrElse Not IO.File.Exists(path) Then Throw Ado.Fail("Could not find file '" & path & "'.")
            Dim b As New Mono.Data.Sqlite.SqliteConnectionStringBuilder()
            b.DataSource = path
            Dim c As New Mono.Data.Sqlite.SqliteConnection(b.ToString())
            c.Open()
            Db = c
        End Sub

        Public Sub Close()
            If Db Is Nothing Then Throw Ado.Fail(Ado.Closed)
            Db.Close()
            Db = Nothing
        End Sub
    End Class

    Public Class Parameter
        Public Property Value As Object
    End Class

    Public Class Parameters
        Friend ReadOnly List As New List(Of Parameter)

        Public Sub Append(ByVal [Object] As Object)
            List.Add(CType([Object], Parameter))
        End Sub
    End Class

    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New Parameters

        Public Function CreateParameter(Optional ByVal Name As String = "", Optional ByVal Type As DataTypeEnum = DataTypeEnum.adVarWChar, Optional ByVal Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput, Optional ByVal Size As Integer = 0, Optional ByVal Value As Object = Nothing) As Parameter
            Return New Parameter With {.Value = Value}
        End Function
    End Class

    Public Class Field
        Private ReadOnly rs As Recordset
        Private ReadOnly index As Integer
        Public ReadOnly Property Name As String
        Public ReadOnly Property Type As DataTypeEnum

        Friend Sub New(ByVal rs As Recordset, ByVal index As Integer, ByVal name As String, ByVal type As DataTypeEnum)
            Me.rs = rs
            Me.index = index
            Me.Name = name
            Me.Type = type
        End Sub

        ''' <summary>The value in the current row; DBNull for Null. Raises at BOF or EOF.</summary>
        Public ReadOnly Property Value As Object
            Get
                Return rs.CurrentRow()(index)
            End Get
        End Property
    End Class

    Public Class Fields
        Private ReadOnly rs As Recordset
        Friend ReadOnly List As New List(Of Field)

        Friend Sub New(ByVal rs As Recordset)
            Me.rs = rs
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        ''' <summary>By position, or by name in any letter case.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Return List(IndexOf(Index))
            End Get
        End Property

        Friend Function IndexOf(ByVal Index As Object) As Integer
            If TypeOf Index Is String Then
                Dim i As Integer = List.FindIndex(Function(f) String.Equals(f.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                If i >= 0 Then Return i
            ElseIf CInt(Index) >= 0 AndAlso CInt(Index) < List.Count Then
                Return CInt(Index)
            End If
            Throw Ado.Fail("Item cannot be found in the collection corresponding to the requested name or ordinal.")
        End Function

        Public Sub Append(ByVal Name As String, ByVal Type As DataTypeEnum, Optional ByVal DefinedSize As Integer = 0)
            List.Add(New Field(rs, List.Count, Name, Type))
        End Sub
    End Class

    Public Class Recordset
        Public Property CursorLocation As CursorLocationEnum = CursorLocationEnum.adUseServer
        ''' <summary>At most this many rows are read; 0 reads all.</summary>
        Public Property MaxRecords As Integer
        Public ReadOnly Property Fields As Fields

        Private source As Object
        Private conn As Connection
        Private rows As List(Of Object())
        ' 0-based current row; -1 is BOF, rows.Count is EOF.
        Private pos As Integer

        Public Sub New()
            Fields = New ADODB.Fields(Me)
        End Sub

        ''' <summary>Runs a query (SQL text on a connection, or a Command) and loads every row.
        ''' With no source it opens the last one again, or an empty recordset of the appended
        ''' fields when there was none.</summary>
        Public Sub Open(Optional ByVal Source As Object = Nothing, Optional ByVal ActiveConnection As Object = Nothing, Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified, Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified, Optional ByVal Options As Integer = -1)
            If rows IsNot Nothing Then Throw Ado.Fail("Operation is not allowed when the object is open.")
            If Source IsNot Nothing Then
                Me.source = Source
                conn = CType(ActiveConnection, Connection)
            End If
            If Me.source Is Nothing Then
                rows = New List(Of Object())
                pos = 0
                Return
            End If
            Dim sql As String
            Dim params As New List(Of Parameter)
            Dim cmd As Command = TryCast(Me.source, Command)
            If cmd IsNot Nothing Then
                sql = cmd.CommandText
                params = cmd.Parameters.List
                If conn Is Nothing Then conn = cmd.ActiveConnection
            Else
                sql = CStr(Me.source)
            End If
            If conn Is Nothing OrElse conn.Db Is Nothing Then Throw Ado.Fail(Ado.Closed)
            Load(conn.Db, JetSql.ToSqlite(sql), params)
        End Sub

        Private Sub Load(ByVal db As Mono.Data.Sqlite.SqliteConnection, ByVal sql As String, ByVal params As List(Of Parameter))
            Dim loaded As New List(Of Object())
            Dim decl() As String
            Dim names() As String
            Using c As Mono.Data.Sqlite.SqliteCommand = db.CreateCommand()
                c.CommandText = sql
                For Each p As Parameter In params
                    c.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = If(p.Value, DBNull.Value)})
                Next
                Using r As Mono.Data.Sqlite.SqliteDataReader = c.ExecuteReader()
                    ReDim decl(r.FieldCount - 1)
                    ReDim names(r.FieldCount - 1)
                    For i As Integer = 0 To r.FieldCount - 1
                        names(i) = r.GetName(i)
                        decl(i) = r.GetDataTypeName(i)
                    Next
                    While r.Read() AndAlso (MaxRecords <= 0 OrElse loaded.Count < MaxRecords)
                        Dim row(r.FieldCount - 1) As Object
                        r.GetValues(row)
                        loaded.Add(row)
                    End While
                End Using
            End Using
            Fields.List.Clear()
            For i As Integer = 0 To names.Length - 1
                Dim t As DataTypeEnum = Ado.ColumnType(decl(i), loaded, i)
                Fields.List.Add(New Field(Me, i, names(i), t))
                If t = DataTypeEnum.adInteger Then
                    ' Jet's Long is 32 bits; SQLite gives 64.
                    For Each row As Object() In loaded
                        If TypeOf row(i) Is Long AndAlso Math.Abs(CLng(row(i))) <= Integer.MaxValue Then row(i) = CInt(row(i))
                    Next
                End If
            Next
            rows = loaded
            pos = 0
        End Sub

        Public Sub Close()
            CheckOpen()
            rows = Nothing
        End Sub

        Private Sub CheckOpen()
            If rows Is Nothing Then Throw Ado.Fail(Ado.Closed)
        End Sub

        Friend Function CurrentRow() As Object()
            CheckOpen()
            If pos < 0 OrElse pos >= rows.Count Then Throw Ado.Fail(Ado.NoRecord)
            Return rows(pos)
        End Function

        Public ReadOnly Property EOF As Boolean
            Get
                CheckOpen()
                Return pos >= rows.Count
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                CheckOpen()
                Return pos < 0 OrElse rows.Count = 0
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                CheckOpen()
                Return rows.Count
            End Get
        End Property

        Public Sub MoveFirst()
            CheckOpen()
            If rows.Count = 0 Then Throw Ado.Fail(Ado.NoRecord)
            pos = 0
        End Sub

        Public Sub MoveNext()
            CheckOpen()
            If pos >= rows.Count Then Throw Ado.Fail(Ado.NoRecord)
            pos += 1
        End Sub

        ''' <summary>1-based position of the current row; -2 at BOF and -3 at EOF, as ADO
        ''' reports them (adPosBOF, adPosEOF).</summary>
        Public Property AbsolutePosition As Integer
            Get
                If EOF Then Return -3
                If BOF Then Return -2
                Return pos + 1
            End Get
            Set(ByVal value As Integer)
                CheckOpen()
                If value < 1 OrElse value > rows.Count Then Throw Ado.Fail("Arguments are of the wrong type, are out of acceptable range, or are in conflict with one another.")
                pos = value - 1
            End Set
        End Property

        ''' <summary>A client cursor's bookmark: the row's 1-based position.</summary>
        Public Property Bookmark As Object
            Get
                CurrentRow()
                Return pos + 1
            End Get
            Set(ByVal value As Object)
                AbsolutePosition = CInt(value)
            End Set
        End Property

        ''' <summary>A second recordset over the same rows with its own position, at the first
        ''' row.</summary>
        Public Function Clone(Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified) As Recordset
            CheckOpen()
            Dim c As New Recordset With {.source = source, .conn = conn, .rows = rows, .pos = 0, .CursorLocation = CursorLocation}
            For Each f As Field In Fields.List
                c.Fields.Append(f.Name, f.Type)
            Next
            Return c
        End Function

        ''' <summary>Adds a row with the given field values (names in any letter case) and makes it
        ''' current.</summary>
        Public Sub AddNew(ByVal FieldList As Object, ByVal Values As Object)
            CheckOpen()
            Dim row(Fields.Count - 1) As Object
            For i As Integer = 0 To row.Length - 1
                row(i) = DBNull.Value
            Next
            For k As Integer = 0 To UBound(FieldList)
                Dim i As Integer = Fields.IndexOf(FieldList(k))
                If Values(k) IsNot Nothing AndAlso Not IsDBNull(Values(k)) Then
                    row(i) = If(Fields(i).Type = DataTypeEnum.adInteger, CObj(CInt(Values(k))), If(Fields(i).Type = DataTypeEnum.adDouble, CObj(CDbl(Values(k))), CObj(CStr(Values(k)))))
                End If
            Next
            rows.Add(row)
            pos = rows.Count - 1
        End Sub

        ''' <summary>ADO's client-side Find: criteria "field = value", "field like 'x%'" or
        ''' "field like '%x%'" (letter case ignored). The search starts SkipRecords rows from Start
        ''' (a bookmark; the current row when omitted) and stops on the first match, or at EOF
        ''' (BOF backward) when none matches.</summary>
        Public Sub Find(ByVal Criteria As String, Optional ByVal SkipRecords As Integer = 0, Optional ByVal SearchDirection As SearchDirectionEnum = SearchDirectionEnum.adSearchForward, Optional ByVal Start As Object = Nothing)
            CheckOpen()
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(Criteria, "^\s*(\S+?)\s*(=|\blike\b)\s*(.*?)\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase)
            If Not m.Success Then Throw Ado.Fail("Arguments are of the wrong type, are out of acceptable range, or are in conflict with one another.")
            Dim col As Integer = Fields.IndexOf(m.Groups(1).Value)
            Dim value As String = m.Groups(3).Value
            If value.Length >= 2 AndAlso value.StartsWith("'") AndAlso value.EndsWith("'") Then value = value.Substring(1, value.Length - 2).Replace("''", "'")
            Dim pattern As Text.RegularExpressions.Regex = Nothing
            If m.Groups(2).Value <> "=" Then pattern = New Text.RegularExpressions.Regex("^" & Text.RegularExpressions.Regex.Escape(value).Replace("%", ".*").Replace("\*", ".*") & "$", Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline)
            Dim i As Integer = pos
            If Start IsNot Nothing AndAlso CInt(Start) > 0 Then i = CInt(Start) - 1
            i += SkipRecords * SearchDirection
            While i >= 0 AndAlso i < rows.Count
                Dim v As Object = rows(i)(col)
                If Not IsDBNull(v) Then
                    If pattern IsNot Nothing Then
                        If pattern.IsMatch(CStr(v)) Then Exit While
                    ElseIf IsNumeric(v) AndAlso IsNumeric(value) Then
                        If CDbl(v) = CDbl(value) Then Exit While
                    ElseIf String.Equals(CStr(v), value, StringComparison.OrdinalIgnoreCase) Then
                        Exit While
                    End If
                End If
                i += SearchDirection
            End While
            pos = If(i < 0, -1, Math.Min(i, rows.Count))
        End Sub
    End Class

    ''' <summary>ADO's errors, and the field type of a result column.</summary>
    Friend Module Ado
        Friend Const Closed As String = "Operation is not allowed when the object is closed."
        Friend Const NoRecord As String = "Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record."

        Friend Function Fail(ByVal message As String) As Exception
            Return New Runtime.InteropServices.COMException(message)
        End Function

        ''' <summary>adVarWChar for text, adInteger or adDouble for numbers: from the column's
        ''' declared type, or for an expression from its first non-null value.</summary>
        Friend Function ColumnType(ByVal declared As String, ByVal rows As List(Of Object()), ByVal i As Integer) As DataTypeEnum
            Dim d As String = If(declared, "").ToUpperInvariant()
            If d.Contains("CHAR") OrElse d.Contains("TEXT") Then Return DataTypeEnum.adVarWChar
            If d.Contains("INT") Then Return DataTypeEnum.adInteger
            If d.Contains("REAL") OrElse d.Contains("DOUB") OrElse d.Contains("FLOA") Then Return DataTypeEnum.adDouble
            For Each row As Object() In rows
                If TypeOf row(i) Is Long OrElse TypeOf row(i) Is Integer Then Return DataTypeEnum.adInteger
                If TypeOf row(i) Is Double Then Return DataTypeEnum.adDouble
                If Not IsDBNull(row(i)) Then Exit For
            Next
            Return DataTypeEnum.adVarWChar
        End Function
    End Module

    ''' <summary>Jet SQL as the program writes it, made SQLite's: string literals in double or
    ''' single quotes become single-quoted with trailing blanks dropped (Jet ignores them when
    ''' comparing); "+" outside literals joins text ("||"); ucase( and mid( become upper( and
    ''' substr(. Letter case is ignored by the NOCASE text columns of the database.</summary>
    Friend Module JetSql
        Public Function ToSqlite(ByVal sql As String) As String
            Dim sb As New Text.StringBuilder()
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = """"c Then
                    Dim lit As New Text.StringBuilder()
                    i += 1
                    While i < sql.Length
                        If sql(i) = c Then
                            If i + 1 < sql.Length AndAlso sql(i + 1) = c Then
                                lit.Append(c)
                                i += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        lit.Append(sql(i))
                        i += 1
                    End While
                    i += 1
                    sb.Append("'"c).Append(lit.ToString().TrimEnd(" "c).Replace("'", "''")).Append("'"c)
                ElseIf c = "+"c Then
                    sb.Append("||")
                    i += 1
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    Dim j As Integer = i
                    While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                        j += 1
                    End While
                    Dim word As String = sql.Substring(i, j - i)
                    If sql.Substring(j).TrimStart().StartsWith("(") Then
                        If String.Equals(word, "ucase", StringComparison.OrdinalIgnoreCase) Then word = "upper"
                        If String.Equals(word, "mid", StringComparison.OrdinalIgnoreCase) Then word = "substr"
                    End If
                    sb.Append(word)
                    i = j
                Else
                    sb.Append(c)
                    i += 1
                End If
            End While
            Return sb.ToString()
        End Function
    End Module
End Namespace
