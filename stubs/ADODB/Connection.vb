' Stand-in for ADODB.Connection. ADO is COM and its Jet engine runs on Windows only, so this
' opens the file named in a Jet connection string as a SQLite database and runs Jet's SQL on it.
Public Class Connection
    Friend Db As SqliteConnection

    ''' <summary>
    ''' Takes the path after "Data Source=", backslashes read as folder separators.
    ''' </summary>
    Public Sub Open(ByVal ConnectionString As String)
        Dim path As String = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
        SqliteFunction.RegisterFunction(GetType(RndFunction))
        Db = New SqliteConnection("Data Source=" & path.Replace("\"c, IO.Path.DirectorySeparatorChar))
        Db.Open()
    End Sub

    ''' <summary>
    ''' Runs one statement, or several separated by semicolons.
    ''' </summary>
    Public Sub Execute(ByVal CommandText As String)
        Using cmd As SqliteCommand = NewCommand(CommandText, Nothing)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' A command for the statement in SQLite's form, its ? placeholders bound to values in order.
    ''' </summary>
    Friend Function NewCommand(ByVal sql As String, ByVal values As Object()) As SqliteCommand
        Dim cmd As New SqliteCommand(FromJet(sql), Db)
        If values IsNot Nothing Then
            For Each value As Object In values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
        End If
        Return cmd
    End Function

    ''' <summary>
    ''' Jet takes "(SELECT ... ORDER BY ...) UNION (SELECT ...)"; SQLite wants the members of a
    ''' compound query bare and without an ORDER BY of their own.
    ''' </summary>
    Friend Shared Function FromJet(ByVal sql As String) As String
        If Not sql.TrimStart().StartsWith("(") Then Return sql
        Dim result As New Text.StringBuilder, member As New Text.StringBuilder, depth As Integer
        For Each c As Char In sql
            If c = ")"c Then depth -= 1
            If depth = 0 AndAlso c = ")"c Then
                result.Append(" " & Regex.Replace(member.ToString(), "\s+order\s+by\s+(?:[^()]|\([^()]*\))*$", "", RegexOptions.IgnoreCase) & " ")
                member.Clear()
            ElseIf depth > 0 Then
                member.Append(c)
            ElseIf c <> "("c Then
                result.Append(c)
            End If
            If c = "("c Then depth += 1
        Next
        Return result.ToString()
    End Function
End Class

''' <summary>
''' Jet's Rnd(x): a new random number between 0 and 1 for each row, so ORDER BY rnd(id) shuffles.
''' </summary>
<SqliteFunction(Name:="rnd", Arguments:=1, FuncType:=FunctionType.Scalar)>
Friend Class RndFunction
    Inherits SqliteFunction
    Private Shared ReadOnly Generator As New Random()

    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return Generator.NextDouble()
    End Function
End Class
