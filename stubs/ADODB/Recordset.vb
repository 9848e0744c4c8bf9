' Stand-in for ADODB.Recordset on SQLite (ADO is COM and runs on Windows only). Open keeps every
' row of the query, as a keyset cursor does, so RecordCount is the real count; AddNew and Update
' write the current row back to the table the query reads from.
Public Class Recordset
    Private ReadOnly rows As New List(Of Object())
    Private ReadOnly changed As New List(Of Integer)
    Private names As String()
    Private original As Object()
    Private table As String
    Private connection As Connection
    Private position As Integer
    Private isNew As Boolean

    Public ReadOnly Property Fields As New Fields(Me)

    Public Sub Open(ByVal Source As String, ByVal ActiveConnection As Connection, ByVal CursorType As CursorTypeEnum, ByVal LockType As LockTypeEnum)
        Load(ActiveConnection, Source, Nothing)
    End Sub

    Friend Sub Load(ByVal conn As Connection, ByVal sql As String, ByVal values As Object())
        connection = conn
        table = Regex.Match(sql, "\bfrom\s+\[?(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
        rows.Clear()
        position = 0
        Using cmd As SqliteCommand = conn.NewCommand(sql, values), reader As SqliteDataReader = cmd.ExecuteReader()
            ReDim names(reader.FieldCount - 1)
            For i As Integer = 0 To names.Length - 1
                names(i) = reader.GetName(i)
            Next
            While reader.Read()
                Dim row(names.Length - 1) As Object
                reader.GetValues(row)
                rows.Add(row)
            End While
        End Using
    End Sub

    Public ReadOnly Property EOF As Boolean
        Get
            Return position >= rows.Count
        End Get
    End Property

    Public ReadOnly Property RecordCount As Integer
        Get
            Return rows.Count
        End Get
    End Property

    Public Sub MoveNext()
        position += 1
    End Sub

    Public Sub Close()
        rows.Clear()
    End Sub

    ''' <summary>
    ''' Starts a new row, every field DBNull until set; Update inserts it.
    ''' </summary>
    Public Sub AddNew()
        Dim row(names.Length - 1) As Object
        For i As Integer = 0 To row.Length - 1
            row(i) = DBNull.Value
        Next
        rows.Add(row)
        position = rows.Count - 1
        isNew = True
        changed.Clear()
    End Sub

    ''' <summary>
    ''' Inserts a new row and reads it back, so an automatic ID shows at once; a changed row is
    ''' updated in place, found by the values it had when read.
    ''' </summary>
    Public Sub Update()
        Dim row As Object() = rows(position)
        Dim values As New List(Of Object)
        Dim columns As New List(Of String)
        For Each i As Integer In changed
            columns.Add("[" & names(i) & "]")
            values.Add(row(i))
        Next
        If isNew Then
            Using cmd As SqliteCommand = connection.NewCommand("INSERT INTO [" & table & "] (" & String.Join(",", columns) & ") VALUES (" & String.Join(",", columns.ConvertAll(Function(c) "?")) & ")", values.ToArray())
                cmd.ExecuteNonQuery()
            End Using
            Dim stored As New Recordset
            stored.Load(connection, "SELECT * FROM [" & table & "] WHERE rowid = last_insert_rowid()", Nothing)
            For i As Integer = 0 To names.Length - 1
                row(i) = stored.Fields(names(i)).Value
            Next
        ElseIf columns.Count > 0 Then
            Dim match As New List(Of String)
            For i As Integer = 0 To names.Length - 1
                match.Add("[" & names(i) & "] IS ?")
                values.Add(original(i))
            Next
            Using cmd As SqliteCommand = connection.NewCommand("UPDATE [" & table & "] SET " & String.Join(",", columns.ConvertAll(Function(c) c & "=?")) & " WHERE rowid = (SELECT rowid FROM [" & table & "] WHERE " & String.Join(" AND ", match) & " LIMIT 1)", values.ToArray())
                cmd.ExecuteNonQuery()
            End Using
        End If
        isNew = False
        original = Nothing
        changed.Clear()
    End Sub

    Friend Function IndexOf(ByVal name As String) As Integer
        Dim index As Integer = Array.FindIndex(names, Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
        If index < 0 Then Throw New ArgumentException("Item cannot be found in the collection corresponding to the requested name: " & name)
        Return index
    End Function

    Friend Function GetValue(ByVal index As Integer) As Object
        Return rows(position)(index)
    End Function

    Friend Sub SetValue(ByVal index As Integer, ByVal value As Object)
        If Not isNew AndAlso original Is Nothing Then original = CType(rows(position).Clone(), Object())
        rows(position)(index) = value
        If Not changed.Contains(index) Then changed.Add(index)
    End Sub
End Class

''' <summary>
''' The fields of a Recordset's current row, found by name whatever its case.
''' </summary>
Public Class Fields
    Private ReadOnly owner As Recordset

    Friend Sub New(ByVal recordset As Recordset)
        owner = recordset
    End Sub

    Default Public ReadOnly Property Item(ByVal Name As String) As Field
        Get
            Return New Field(owner, owner.IndexOf(Name))
        End Get
    End Property
End Class

Public Class Field
    Private ReadOnly owner As Recordset
    Private ReadOnly index As Integer

    Friend Sub New(ByVal recordset As Recordset, ByVal column As Integer)
        owner = recordset
        index = column
    End Sub

    ''' <summary>
    ''' DBNull for a null.
    ''' </summary>
    Public Property Value As Object
        Get
            Return owner.GetValue(index)
        End Get
        Set(ByVal value As Object)
            owner.SetValue(index, value)
        End Set
    End Property
End Class
