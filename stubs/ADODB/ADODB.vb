' Stand-in for ADO (ADODB) over an Access file: Jet and COM ADO can't be had here, so data.mdb is a
' SQLite file and the Connection and Recordset calls the program makes are handed on to SQLite
' through Mono.Data.Sqlite. A Recordset reads all its rows when opened (a keyset cursor) and writes
' back by the table's ID.

Public Enum CursorTypeEnum
    adOpenKeyset = 1
End Enum

Public Enum LockTypeEnum
    adLockPessimistic = 2
End Enum

Public Enum CommandTypeEnum
    adCmdText = 1
End Enum

Public Enum AffectEnum
    adAffectCurrent = 1
End Enum

Public Class Connection
    Public Property ConnectionString As String
    Friend Db As SqliteConnection

    ''' <summary>Opens the file named by "Data Source=", its Windows backslashes turned into slashes; a missing file fails as Jet does.</summary>
    Public Sub Open()
        ' Only Data Source is read from the connection string, and Provider and any other keys are
        ' ignored. Open also takes none of the optional arguments that ADO's Connection.Open
        ' accepts.
        Dim path As String = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
        Db = New SqliteConnection("Data Source=" & path.Replace("\", "/") & ";FailIfMissing=True")
        Db.Open()
    End Sub
End Class

Public Class Field
    Private ReadOnly rs As Recordset
    Private ReadOnly index As Integer

    Friend Sub New(rs As Recordset, index As Integer)
        Me.rs = rs
        Me.index = index
    End Sub

    Public Property Value As Object
        Get
            Return rs.Current()(index)
        End Get
        Set(value As Object)
            rs.SetValue(index, value)
        End Set
    End Property
End Class

Public Class Recordset
    Private Const NoCurrent As String = "Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record."
    Private cn As Connection
    Private sql, table As String
    Private ReadOnly names As New List(Of String)
    Private ReadOnly types As New List(Of Type)
    Private rows As New List(Of Object())     ' a deleted row is Nothing
    Private pos As Integer
    Private adding As Boolean
    Private ReadOnly changed As New List(Of Integer)

    ''' <summary>
    ''' CursorType, LockType and Options are ignored in this stub, whereas ADO honours them.
    ''' </summary>
    Public Sub Open(Source As Object, ActiveConnection As Connection, CursorType As CursorTypeEnum, LockType As LockTypeEnum, Options As Integer)
        cn = ActiveConnection
        sql = CStr(Source)
        table = Regex.Match(sql, "\bFROM\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
        Requery()
    End Sub

    Public Sub Requery()
        adding = False
        changed.Clear()
        rows = Query(sql, Nothing)
        pos = 0
    End Sub

    Private Function Query(text As String, id As Object) As List(Of Object())
        Dim list As New List(Of Object())
        Using cmd As New SqliteCommand(text, cn.Db)
            cmd.Parameters.AddWithValue("@id", id)
            Using r = cmd.ExecuteReader()
                names.Clear()
                types.Clear()
                For i = 0 To r.FieldCount - 1
                    names.Add(r.GetName(i))
                    types.Add(r.GetFieldType(i))
                Next
                While r.Read()
                    Dim row(r.FieldCount - 1) As Object
                    r.GetValues(row)
                    list.Add(row)
                End While
            End Using
        End Using
        Return list
    End Function

    ''' <summary>
    ''' Fields here accepts only a column name, while ADO's Fields collection also takes an ordinal
    ''' index.
    ''' </summary>
    Public ReadOnly Property Fields(Name As String) As Field
        Get
            Return New Field(Me, IndexOf(Name))
        End Get
    End Property

    Private Function IndexOf(name As String) As Integer
        Dim i = names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
        If i < 0 Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal: " & name)
        Return i
    End Function

    Friend Function Current() As Object()
        If EOF OrElse BOF OrElse rows(pos) Is Nothing Then Throw New InvalidOperationException(NoCurrent)
        Return rows(pos)
    End Function

    ''' <summary>Yes/No columns take True/False or "True"/"False"; the change is written by Update or when the cursor moves.</summary>
    Friend Sub SetValue(index As Integer, value As Object)
        If types(index) Is GetType(Boolean) AndAlso Not IsDBNull(value) Then value = CBool(value)
        Current()(index) = value
        If Not changed.Contains(index) Then changed.Add(index)
    End Sub

    Public ReadOnly Property EOF As Boolean
        Get
            Return pos >= rows.Count
        End Get
    End Property

    Public ReadOnly Property BOF As Boolean
        Get
            Return pos < 0 OrElse rows.Count = 0
        End Get
    End Property

    Public ReadOnly Property RecordCount As Integer
        Get
            Return rows.FindAll(Function(r) r IsNot Nothing).Count
        End Get
    End Property

    Private Sub SavePending()
        If adding OrElse changed.Count > 0 Then Update()
    End Sub

    Public Sub MoveFirst()
        SavePending()
        pos = rows.FindIndex(Function(r) r IsNot Nothing)
        If pos < 0 Then pos = rows.Count : Throw New InvalidOperationException(NoCurrent)
    End Sub

    Public Sub MoveLast()
        SavePending()
        pos = rows.FindLastIndex(Function(r) r IsNot Nothing)
        If pos < 0 Then pos = rows.Count : Throw New InvalidOperationException(NoCurrent)
    End Sub

    Public Sub MoveNext()
        SavePending()
        If EOF Then Throw New InvalidOperationException(NoCurrent)
        Do
            pos += 1
        Loop While pos < rows.Count AndAlso rows(pos) Is Nothing
    End Sub

    Public Sub MovePrevious()
        SavePending()
        If BOF Then Throw New InvalidOperationException(NoCurrent)
        Do
            pos -= 1
        Loop While pos >= 0 AndAlso rows(pos) Is Nothing
    End Sub

    Public Sub AddNew()
        SavePending()
        Dim row(names.Count - 1) As Object
        For i = 0 To row.Length - 1
            row(i) = DBNull.Value
        Next
        rows.Add(row)
        pos = rows.Count - 1
        adding = True
    End Sub

    ''' <summary>Inserts the added row (reading it back, so its AutoNumber ID is there) or writes the changed fields of the current row.</summary>
    Public Sub Update()
        If Not adding AndAlso changed.Count = 0 Then Return
        Dim row = Current()
        Using cmd As New SqliteCommand("", cn.Db)
            Dim cols As New List(Of String), params As New List(Of String)
            For Each i In changed
                cols.Add("[" & names(i) & "]")
                params.Add("@p" & i)
                cmd.Parameters.AddWithValue("@p" & i, row(i))
            Next
            If adding Then
                cmd.CommandText = "INSERT INTO " & table & " (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", params) & ")"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "SELECT last_insert_rowid()"
                rows(pos) = Query("SELECT * FROM " & table & " WHERE ID = @id", cmd.ExecuteScalar())(0)
            Else
                For k = 0 To cols.Count - 1
                    cols(k) &= " = " & params(k)
                Next
                cmd.CommandText = "UPDATE " & table & " SET " & String.Join(", ", cols) & " WHERE ID = @id"
                cmd.Parameters.AddWithValue("@id", row(IndexOf("ID")))
                cmd.ExecuteNonQuery()
            End If
        End Using
        adding = False
        changed.Clear()
    End Sub

    ''' <summary>Deletes the current row; it stays current (unreadable) until the cursor moves.</summary>
    Public Sub Delete(Optional AffectRecords As AffectEnum = AffectEnum.adAffectCurrent)
        ' AffectRecords is ignored in this stub, so only the current row is ever deleted. ADO acts
        ' on the argument's other values.
        Using cmd As New SqliteCommand("DELETE FROM " & table & " WHERE ID = @id", cn.Db)
            cmd.Parameters.AddWithValue("@id", Current()(IndexOf("ID")))
            cmd.ExecuteNonQuery()
        End Using
        rows(pos) = Nothing
        adding = False
        changed.Clear()
    End Sub

    ''' <summary>Criteria "Col = 'text'", "Col >= 'text'" or "Col = number"; searches forward from the current row, text ignoring case, and leaves EOF when none matches.</summary>
    Public Sub Find(Criteria As String)
        SavePending()
        ' Only = and >= are understood here. ADO's Find also takes SkipRows, SearchDirection and
        ' Start, and supports operators such as < and LIKE. In this stub, any other criteria fail
        ' with ArgumentException.
        Dim m = Regex.Match(Criteria, "^\s*(\w+)\s*(>=|=)\s*(.*?)\s*$")
        If Not m.Success Then Throw New ArgumentException("Criteria not supported: " & Criteria)
        Dim i = IndexOf(m.Groups(1).Value)
        Dim text = m.Groups(3).Value
        If pos < 0 Then pos = 0
        While pos < rows.Count
            Dim v = If(rows(pos) Is Nothing, DBNull.Value, rows(pos)(i))
            If Not IsDBNull(v) Then
                Dim c As Integer
                If text.StartsWith("'") Then
                    c = String.Compare(CStr(v), text.Substring(1, text.Length - 2).Replace("''", "'"), StringComparison.OrdinalIgnoreCase)
                Else
                    c = CDbl(v).CompareTo(Val(text))
                End If
                If c = 0 OrElse (c > 0 AndAlso m.Groups(2).Value = ">=") Then Return
            End If
            pos += 1
        End While
    End Sub
End Class
