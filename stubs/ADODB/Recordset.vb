' Stand-in for Microsoft ActiveX Data Objects (ADODB) over a Jet database: ADO is a Windows COM
' library and Jet has no Linux engine. Only the members the program calls, doing the work in
' SQLite through Mono.Data.Sqlite. The database file (still named *.mdb) is an SQLite file.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    ''' <summary>
    ''' Imitates the ADO enums, Field, Fields and Recordset over SQLite. Open loads a whole query
    ''' result into memory, and Field.Value reads and writes the current row through its Recordset.
    ''' A write goes into a pending copy of the row, which Update, AddNew or any move sends back to
    ''' the table by rowid and then reads back.
    ''' </summary>
    Public Enum CursorTypeEnum
        adOpenForwardOnly = 0
        adOpenKeyset = 1
        adOpenDynamic = 2
        adOpenStatic = 3
    End Enum

    Public Enum LockTypeEnum
        adLockReadOnly = 1
        adLockPessimistic = 2
        adLockOptimistic = 3
    End Enum

    Public Enum AffectEnum
        adAffectCurrent = 1
    End Enum

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Enum EditModeEnum
        adEditNone = 0
        adEditInProgress = 1
        adEditAdd = 2
    End Enum

    ''' <summary>One column of the current row; Value reads and writes that row's value.</summary>
    Public Class Field
        Private ReadOnly rs As Recordset
        Private ReadOnly index As Integer

        Friend Sub New(ByVal owner As Recordset, ByVal i As Integer)
            rs = owner
            index = i
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return rs.ColumnNames(index)
            End Get
        End Property

        Public Property Value() As Object
            Get
                Return rs.GetValue(index)
            End Get
            Set(ByVal v As Object)
                rs.SetValue(index, v)
            End Set
        End Property
    End Class

    Public Class Fields
        Private ReadOnly rs As Recordset

        Friend Sub New(ByVal owner As Recordset)
            rs = owner
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Return rs.Item(Index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return rs.ColumnNames.Count
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A static cursor: Open runs the query and holds its rows; edits go back to the query's table
    ''' by rowid, which Open selects beside the query's own columns.
    ''' </summary>
    Public Class Recordset
        Private Const RowIdColumn As String = "__rowid"
        Friend ColumnNames As New List(Of String)
        Private columnTypes As New List(Of String)
        Private rows As New List(Of Object())
        Private rowIds As New List(Of Long)
        Private pos As Integer
        Private isOpen As Boolean
        Private dbFile As String
        Private table As String
        Private editRow As Object()
        Private editNew As Boolean
        Private changed As New HashSet(Of Integer)
        Private deletedCurrent As Boolean

        ''' <summary>
        ''' CursorType and LockType are kept but never read, and Open ignores its own cursor, lock
        ''' and options arguments, so every recordset here can be edited; in ADO the default
        ''' read-only lock type makes the recordset refuse edits.
        ''' </summary>
        Public Property CursorType As CursorTypeEnum = CursorTypeEnum.adOpenForwardOnly
        Public Property LockType As LockTypeEnum = LockTypeEnum.adLockReadOnly

        Public ReadOnly Property Fields() As Fields
            Get
                Return New Fields(Me)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Dim i As Integer
                If TypeOf Index Is String Then
                    i = ColumnNames.FindIndex(Function(c) String.Equals(c, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If i < 0 Then Throw New ArgumentException("Item cannot be found in the collection: " & CStr(Index))
                Else
                    ' A number index is not checked here, so one out of range fails only when
                    ' Value is read or set, whereas ADO raises the error on the lookup itself.
                    i = CInt(Index)
                End If
                Return New Field(Me, i)
            End Get
        End Property

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetLike))
        End Sub

        Friend Shared Function SqliteConnectionString(ByVal connStr As String) As String
            Dim m As Match = Regex.Match(connStr, "Data Source\s*=\s*([^;]+)", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New ArgumentException("No Data Source in the connection string")
            Return "Data Source=" & m.Groups(1).Value.Trim() & ";Version=3"
        End Function

        Private Function Connect() As SqliteConnection
            Dim cn As New SqliteConnection(dbFile)
            cn.Open()
            Return cn
        End Function

        Public Sub Open(Optional ByVal Source As Object = Nothing, Optional ByVal ActiveConnection As Object = Nothing,
                        Optional ByVal CursorType As CursorTypeEnum = -1, Optional ByVal LockType As LockTypeEnum = -1,
                        Optional ByVal Options As Integer = -1)
            If isOpen Then Throw New InvalidOperationException("Operation is not allowed when the object is open.")
            ' Only a connection string with a Data Source is accepted here, where ADO also takes
            ' an open Connection object; Source is always run as SQL, where ADO can also open a
            ' bare table name.
            dbFile = SqliteConnectionString(CStr(ActiveConnection))
            Dim sql As String = CStr(Source)
            ' A query on one table gets the rowid of each row, so that edits can find the row again.
            Dim m As Match = Regex.Match(sql, "^\s*select\s+(.*?)\s+from\s+(\w+)\s*($|\s(where|order)\s.*$)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            table = Nothing
            If m.Success Then
                table = m.Groups(2).Value
                sql = Regex.Replace(sql, "^\s*select\s", "SELECT rowid AS " & RowIdColumn & ", ", RegexOptions.IgnoreCase)
            End If
            ColumnNames.Clear() : columnTypes.Clear() : rows.Clear() : rowIds.Clear()
            Using cn As SqliteConnection = Connect(), cmd As New SqliteCommand(sql, cn), rd As SqliteDataReader = cmd.ExecuteReader()
                Dim first As Integer = If(table Is Nothing, 0, 1)
                For i As Integer = first To rd.FieldCount - 1
                    ColumnNames.Add(rd.GetName(i))
                    columnTypes.Add(If(rd.GetDataTypeName(i), "").ToUpperInvariant())
                Next
                While rd.Read()
                    Dim row(ColumnNames.Count - 1) As Object
                    For i As Integer = 0 To row.Length - 1
                        row(i) = rd.GetValue(i + first)
                    Next
                    rows.Add(row)
                    rowIds.Add(If(first = 1, Convert.ToInt64(rd.GetValue(0)), -1L))
                End While
            End Using
            pos = 0
            isOpen = True
            editRow = Nothing
            deletedCurrent = False
        End Sub

        Public Sub Close()
            If Not isOpen Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            ' A pending edit is dropped without notice here, whereas ADO's Close raises an error
            ' while an edit is in progress.
            isOpen = False
            rows.Clear()
            rowIds.Clear()
            editRow = Nothing
        End Sub

        Public ReadOnly Property State() As Integer
            Get
                Return If(isOpen, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Public ReadOnly Property EditMode() As EditModeEnum
            Get
                If editRow Is Nothing Then Return EditModeEnum.adEditNone
                Return If(editNew, EditModeEnum.adEditAdd, EditModeEnum.adEditInProgress)
            End Get
        End Property

        Public Sub CancelUpdate()
            editRow = Nothing
            changed.Clear()
        End Sub

        ' As in ADO, a deleted row stays current (neither BOF nor EOF) until the next move.
        Public ReadOnly Property BOF() As Boolean
            Get
                Return Not deletedCurrent AndAlso (rows.Count = 0 OrElse pos < 0)
            End Get
        End Property

        Public ReadOnly Property EOF() As Boolean
            Get
                Return Not deletedCurrent AndAlso (rows.Count = 0 OrElse pos >= rows.Count)
            End Get
        End Property

        Public ReadOnly Property RecordCount() As Integer
            Get
                Return rows.Count
            End Get
        End Property

        Public ReadOnly Property AbsolutePosition() As Integer
            Get
                If BOF Then Return -2
                If EOF Then Return -3
                Return pos + 1
            End Get
        End Property

        Private Sub MoveTo(ByVal p As Integer)
            If editRow IsNot Nothing Then Update()
            deletedCurrent = False
            pos = Math.Max(-1, Math.Min(p, rows.Count))
        End Sub

        ''' <summary>
        ''' On an empty recordset MoveFirst and MoveLast just leave BOF and EOF True here, where ADO
        ''' raises an error.
        ''' </summary>
        Public Sub MoveFirst()
            MoveTo(0)
        End Sub

        Public Sub MoveLast()
            MoveTo(rows.Count - 1)
        End Sub

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            ' After Delete the next row has already moved into the deleted row's place.
            MoveTo(If(deletedCurrent, pos, pos + 1))
        End Sub

        Public Sub MovePrevious()
            If BOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            MoveTo(pos - 1)
        End Sub

        Private Function CurrentRow() As Object()
            If editRow IsNot Nothing Then Return editRow
            If deletedCurrent OrElse BOF OrElse EOF Then
                Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            End If
            Return rows(pos)
        End Function

        Friend Function GetValue(ByVal i As Integer) As Object
            Dim v As Object = CurrentRow()(i)
            If TypeOf v Is Long AndAlso columnTypes(i).Contains("INT") Then Return CInt(v)
            If columnTypes(i).Contains("BOOL") AndAlso Not IsDBNull(v) Then Return Convert.ToBoolean(v)
            ' SQLite stores a NaN as NULL; every number column defaults to 0, so NULL there was a NaN, which Jet keeps.
            If IsDBNull(v) AndAlso columnTypes(i).Contains("DOUB") Then Return Double.NaN
            Return v
        End Function

        Friend Sub SetValue(ByVal i As Integer, ByVal v As Object)
            If editRow Is Nothing Then
                editRow = CType(CurrentRow().Clone(), Object())
                editNew = False
            End If
            editRow(i) = ToColumnType(v, columnTypes(i))
            changed.Add(i)
        End Sub

        ''' <summary>As ADO: a value for a number column is converted in the current culture.</summary>
        Private Shared Function ToColumnType(ByVal v As Object, ByVal type As String) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            If type.Contains("BOOL") Then Return Convert.ToBoolean(v, CultureInfo.CurrentCulture)
            If type.Contains("INT") Then Return Convert.ToInt32(v, CultureInfo.CurrentCulture)
            If type.Contains("DOUB") OrElse type.Contains("REAL") OrElse type.Contains("FLOA") OrElse type.Contains("NUM") Then
                Return Convert.ToDouble(v, CultureInfo.CurrentCulture)
            End If
            If type.Contains("CHAR") OrElse type.Contains("TEXT") Then Return Convert.ToString(v, CultureInfo.CurrentCulture)
            Return v
        End Function

        Public Sub AddNew()
            If editRow IsNot Nothing Then Update()
            Dim row(ColumnNames.Count - 1) As Object
            For i As Integer = 0 To row.Length - 1
                row(i) = DBNull.Value
            Next
            editRow = row
            editNew = True
            changed.Clear()
            deletedCurrent = False
        End Sub

        Public Sub Update()
            If editRow Is Nothing Then Return
            Using cn As SqliteConnection = Connect(), cmd As New SqliteCommand("", cn)
                Dim cols As New List(Of String)
                For Each i As Integer In changed
                    cols.Add(ColumnNames(i))
                    cmd.Parameters.AddWithValue("@p" & i, editRow(i))
                Next
                Dim names As List(Of String) = cols.ConvertAll(Function(c) "[" & c & "]")
                Dim params As New List(Of String)
                For Each i As Integer In changed
                    params.Add("@p" & i)
                Next
                Dim id As Long
                If editNew Then
                    If cols.Count = 0 Then
                        cmd.CommandText = "INSERT INTO [" & table & "] DEFAULT VALUES"
                    Else
                        cmd.CommandText = "INSERT INTO [" & table & "] (" & String.Join(",", names) & ") VALUES (" & String.Join(",", params) & ")"
                    End If
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "SELECT last_insert_rowid()"
                    id = Convert.ToInt64(cmd.ExecuteScalar())
                Else
                    id = rowIds(pos)
                    If cols.Count > 0 Then
                        For k As Integer = 0 To cols.Count - 1
                            names(k) &= "=" & params(k)
                        Next
                        cmd.CommandText = "UPDATE [" & table & "] SET " & String.Join(",", names) & " WHERE rowid=@id"
                        cmd.Parameters.AddWithValue("@id", id)
                        cmd.ExecuteNonQuery()
                    End If
                End If
                ' The row is read back, so the table's defaults and the new Cod are seen as ADO sees them.
                cmd.Parameters.Clear()
                cmd.CommandText = "SELECT " & String.Join(",", ColumnNames.ConvertAll(Function(c) "[" & c & "]")) & " FROM [" & table & "] WHERE rowid=@id"
                cmd.Parameters.AddWithValue("@id", id)
                Dim row(ColumnNames.Count - 1) As Object
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    rd.Read()
                    For i As Integer = 0 To row.Length - 1
                        row(i) = rd.GetValue(i)
                    Next
                End Using
                If editNew Then
                    rows.Add(row)
                    rowIds.Add(id)
                    pos = rows.Count - 1
                Else
                    rows(pos) = row
                End If
            End Using
            editRow = Nothing
            changed.Clear()
        End Sub

        Public Sub Delete(Optional ByVal Affect As AffectEnum = AffectEnum.adAffectCurrent)
            CurrentRow()
            Using cn As SqliteConnection = Connect(), cmd As New SqliteCommand("DELETE FROM [" & table & "] WHERE rowid=@id", cn)
                cmd.Parameters.AddWithValue("@id", rowIds(pos))
                cmd.ExecuteNonQuery()
            End Using
            rows.RemoveAt(pos)
            rowIds.RemoveAt(pos)
            deletedCurrent = True
        End Sub
    End Class

    ''' <summary>
    ''' Jet's LIKE ignores the case of every letter, SQLite's only of Latin ones: this LIKE, added to
    ''' every connection opened after the Recordset class is first used, matches % and _ ignoring
    ''' case in any alphabet.
    ''' </summary>
    <SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class JetLike
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) OrElse IsDBNull(args(1)) Then Return DBNull.Value
            Dim pattern As String = "^" & Regex.Escape(CStr(args(0))).Replace("%", ".*").Replace("_", ".") & "$"
            Return Regex.IsMatch(CStr(args(1)), pattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        End Function
    End Class

End Namespace
