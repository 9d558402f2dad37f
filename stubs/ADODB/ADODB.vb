' Stand-in for ADODB (ActiveX Data Objects), which needs Windows and the Jet provider. It hands on
' to SQLite through Mono.Data.Sqlite: "Data Source=" in the connection string names the SQLite
' file, and a recordset source such as "[data] where ... order by [id]" is read as
' "SELECT * FROM " + source. It keeps ADO's rules for what the program calls: field names are
' case-insensitive, a value is stored as its column's declared type, pending edits are saved by
' Update or when the cursor moves off the row and dropped by CancelUpdate, and Delete removes the
' current row at once.
Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Enum CursorTypeEnum
    adOpenUnspecified = -1
    adOpenForwardOnly = 0
    adOpenKeyset = 1
    adOpenDynamic = 2
    adOpenStatic = 3
End Enum

Public Enum LockTypeEnum
    adLockUnspecified = -1
    adLockReadOnly = 1
    adLockPessimistic = 2
    adLockOptimistic = 3
    adLockBatchOptimistic = 4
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

Public Class Connection
    Public Property ConnectionString As String = ""
    Friend Db As SqliteConnection

    Public Sub Open()
        If Db IsNot Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is open.")
        Dim m As Match = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase)
        Dim file As String = m.Groups(1).Value.Trim()
        If IO.Path.DirectorySeparatorChar <> "\"c Then file = file.Replace("\"c, IO.Path.DirectorySeparatorChar)
        ' Like Jet, a missing database file is an error rather than a new empty database.
        Db = New SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
        Db.Open()
    End Sub
End Class

Public Class Field
    Private ReadOnly mRs As Recordset
    Private ReadOnly mIndex As Integer

    Friend Sub New(rs As Recordset, index As Integer)
        mRs = rs
        mIndex = index
    End Sub

    Public Property Value As Object
        Get
            Return mRs.GetValue(mIndex)
        End Get
        Set(v As Object)
            mRs.SetValue(mIndex, v)
        End Set
    End Property
End Class

Public Class Fields
    Private ReadOnly mRs As Recordset

    Friend Sub New(rs As Recordset)
        mRs = rs
    End Sub

    Default Public ReadOnly Property Item(index As Object) As Field
        Get
            If TypeOf index Is String Then
                Dim i As Integer = mRs.Names.FindIndex(Function(n) String.Equals(n, CStr(index), StringComparison.OrdinalIgnoreCase))
                If i < 0 Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal: " & CStr(index))
                Return New Field(mRs, i)
            End If
            ' An ordinal out of range is not checked here but only when Value is read or set.
            ' ADO's Fields raises its error at the lookup itself.
            Return New Field(mRs, Convert.ToInt32(index))
        End Get
    End Property
End Class

Public Class Recordset
    Friend Names As New List(Of String)
    Private mTypes As New List(Of String)
    Private mRows As New List(Of Object())
    Private mRowIds As New List(Of Long)
    Private mPos As Integer
    Private mTable As String
    Private mConn As Connection
    Private mEdited As Dictionary(Of Integer, Object)
    Private mAdding As Boolean
    Private mIsOpen As Boolean
    Private mOriginal As Object()

    Public ReadOnly Property Fields As Fields
        Get
            Return New Fields(Me)
        End Get
    End Property

    ''' <summary>rs!Name reads the field of that name.</summary>
    Default Public ReadOnly Property Item(name As String) As Field
        Get
            Return Fields(name)
        End Get
    End Property

    Public Sub Open(Source As Object, ActiveConnection As Object, Optional CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified, Optional LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified)
        If mIsOpen Then Throw New InvalidOperationException("Operation is not allowed when the object is open.")
        ' ActiveConnection must be a Connection object here, because a connection string, which
        ' ADO also accepts, fails the cast. CursorType and LockType are ignored, so every
        ' recordset can be edited, even under ADO's default read-only lock.
        mConn = DirectCast(ActiveConnection, Connection)
        Dim src As String = CStr(Source)
        ' Source can only be a table name, optionally followed by a where or order by clause,
        ' because the first word is taken as the table and the whole string is put after FROM. A
        ' full SELECT statement, which ADO would run, finds no table named SELECT and fails at the
        ' column check.
        mTable = Regex.Match(src, "^\s*\[?([^\]\s]+)\]?").Groups(1).Value
        Names.Clear() : mTypes.Clear() : mRows.Clear() : mRowIds.Clear()
        Using cmd As New SqliteCommand("PRAGMA table_info([" & mTable & "])", mConn.Db)
            Using r As SqliteDataReader = cmd.ExecuteReader()
                While r.Read()
                    Names.Add(CStr(r("name")))
                    mTypes.Add(CStr(r("type")).ToLowerInvariant())
                End While
            End Using
        End Using
        If Names.Count = 0 Then Throw New InvalidOperationException("The table '" & mTable & "' does not exist.")
        Dim cols As String = String.Join(", ", Names.ConvertAll(Function(n) "[" & n & "]"))
        Using cmd As New SqliteCommand("SELECT rowid, " & cols & " FROM " & src, mConn.Db)
            Using r As SqliteDataReader = cmd.ExecuteReader()
                While r.Read()
                    mRowIds.Add(r.GetInt64(0))
                    Dim row(Names.Count - 1) As Object
                    For i As Integer = 0 To Names.Count - 1
                        row(i) = r.GetValue(i + 1)
                    Next
                    mRows.Add(row)
                End While
            End Using
        End Using
        mPos = 0
        mEdited = Nothing
        mAdding = False
        mIsOpen = True
    End Sub

    Public ReadOnly Property State As ObjectStateEnum
        Get
            Return If(mIsOpen, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
        End Get
    End Property

    Public ReadOnly Property EditMode As EditModeEnum
        Get
            If mAdding Then Return EditModeEnum.adEditAdd
            Return If(mEdited Is Nothing, EditModeEnum.adEditNone, EditModeEnum.adEditInProgress)
        End Get
    End Property

    ''' <summary>Drops the pending edits: a row being added goes, an edited row gets its values back.</summary>
    Public Sub CancelUpdate()
        If mAdding Then
            ' After an AddNew is cancelled, the cursor is left one past the last row, so EOF is
            ' True. ADO instead returns to the row that was current before AddNew.
            mRows.RemoveAt(mPos)
            mRowIds.RemoveAt(mPos)
            mAdding = False
        ElseIf mEdited IsNot Nothing Then
            mRows(mPos) = mOriginal
        End If
        mEdited = Nothing
    End Sub

    Public ReadOnly Property EOF As Boolean
        Get
            Return mPos >= mRows.Count
        End Get
    End Property

    Public Sub MoveNext()
        SavePending()
        ' At EOF, MoveNext does nothing here. ADO raises an error when asked to move forward with
        ' EOF already True.
        If mPos < mRows.Count Then mPos += 1
    End Sub

    Public Sub MoveLast()
        SavePending()
        ' On an empty recordset this sets the position to -1, where EOF is False and any field
        ' access then fails in CheckRow. ADO raises an error on MoveLast when the recordset is
        ' empty.
        mPos = mRows.Count - 1
    End Sub

    Public Sub AddNew()
        SavePending()
        Dim row(Names.Count - 1) As Object
        For i As Integer = 0 To row.Length - 1
            row(i) = DBNull.Value
        Next
        mRows.Add(row)
        mRowIds.Add(0)
        mPos = mRows.Count - 1
        mAdding = True
        mEdited = New Dictionary(Of Integer, Object)
    End Sub

    Public Sub Update()
        SavePending()
    End Sub

    ''' <summary>Removes the current row from the table at once; the cursor stays on it until it moves.</summary>
    Public Sub Delete()
        CheckRow()
        ' Pending edits are dropped without being saved. The deleted row also stays in the
        ' in-memory list, so its old values still read back, where ADO raises an error when a
        ' deleted record's fields are read.
        mEdited = Nothing
        Using cmd As New SqliteCommand("DELETE FROM [" & mTable & "] WHERE rowid = @id", mConn.Db)
            cmd.Parameters.AddWithValue("@id", mRowIds(mPos))
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Close()
        ' Pending edits are dropped silently here, where ADO raises an error if Close is called
        ' while an edit is in progress in immediate update mode.
        mIsOpen = False
        mEdited = Nothing
        mAdding = False
        mRows.Clear()
        mRowIds.Clear()
    End Sub

    Private Sub CheckRow()
        If Not mIsOpen Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
        If mPos < 0 OrElse mPos >= mRows.Count Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
    End Sub

    Friend Function GetValue(i As Integer) As Object
        CheckRow()
        Return mRows(mPos)(i)
    End Function

    Friend Sub SetValue(i As Integer, v As Object)
        CheckRow()
        Dim stored As Object = ToColumnType(v, mTypes(i))
        If mEdited Is Nothing Then
            mOriginal = CType(mRows(mPos).Clone(), Object())
            mEdited = New Dictionary(Of Integer, Object)
        End If
        mRows(mPos)(i) = stored
        mEdited(i) = stored
    End Sub

    ''' <summary>Converts a value to the column's declared type, as Jet does on assignment.</summary>
    Private Shared Function ToColumnType(v As Object, type As String) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
        If type.Contains("char") OrElse type.Contains("text") Then Return CStr(v)
        If TypeOf v Is String AndAlso CStr(v) = "" Then Return DBNull.Value
        If type.Contains("date") OrElse type.Contains("time") Then Return CDate(v)
        If type.Contains("bool") OrElse type.Contains("bit") Then Return CBool(v)
        If type.Contains("int") Then Return CLng(v)
        If type.Contains("real") OrElse type.Contains("double") OrElse type.Contains("float") Then Return CDbl(v)
        Return v
    End Function

    Private Sub SavePending()
        If mEdited Is Nothing Then Return
        Dim edits As Dictionary(Of Integer, Object) = mEdited
        mEdited = Nothing
        Using cmd As New SqliteCommand("", mConn.Db)
            Dim k As Integer = 0
            Dim cols As New List(Of String)
            For Each kv As KeyValuePair(Of Integer, Object) In edits
                cmd.Parameters.AddWithValue("@p" & k, kv.Value)
                cols.Add("[" & Names(kv.Key) & "]")
                k += 1
            Next
            If mAdding Then
                Dim vals As New List(Of String)
                For j As Integer = 0 To k - 1
                    vals.Add("@p" & j)
                Next
                cmd.CommandText = "INSERT INTO [" & mTable & "] (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", vals) & ")"
                If k = 0 Then cmd.CommandText = "INSERT INTO [" & mTable & "] DEFAULT VALUES"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "SELECT last_insert_rowid()"
                mRowIds(mPos) = CLng(cmd.ExecuteScalar())
                mAdding = False
                Reload()
            ElseIf k > 0 Then
                Dim sets As New List(Of String)
                For j As Integer = 0 To k - 1
                    sets.Add(cols(j) & " = @p" & j)
                Next
                cmd.CommandText = "UPDATE [" & mTable & "] SET " & String.Join(", ", sets) & " WHERE rowid = @id"
                cmd.Parameters.AddWithValue("@id", mRowIds(mPos))
                cmd.ExecuteNonQuery()
            End If
        End Using
    End Sub

    ''' <summary>Reads the current row back, so columns the database fills (such as an autoincrement id) show.</summary>
    Private Sub Reload()
        Using cmd As New SqliteCommand("SELECT * FROM [" & mTable & "] WHERE rowid = @id", mConn.Db)
            cmd.Parameters.AddWithValue("@id", mRowIds(mPos))
            Using r As SqliteDataReader = cmd.ExecuteReader()
                If r.Read() Then
                    For i As Integer = 0 To Names.Count - 1
                        mRows(mPos)(i) = r.GetValue(i)
                    Next
                End If
            End Using
        End Using
    End Sub
End Class
