' Stand-in for ADODB.Command on SQLite (ADO is COM and runs on Windows only): SQL with ?
' placeholders whose values Execute takes as an array, in order.
Public Class Command
    Public Property ActiveConnection As Connection
    Public Property CommandText As String

    ''' <summary>
    ''' Runs the statement and gives the rows it returns, none for a statement that returns none.
    ''' </summary>
    Public Function Execute(Optional ByRef RecordsAffected As Object = Nothing, Optional ByRef Parameters As Object = Nothing) As Recordset
        Dim rs As New Recordset
        rs.Load(ActiveConnection, CommandText, CType(Parameters, Object()))
        Return rs
    End Function
End Class
