''' <summary>
''' Shows one patient's history of complaints, signs, advised investigations and prescriptions in
''' four grids, newest first. RefreshHistory clears every grid and, for a nonzero pID, reads each
''' history table in turn through one reused ADODB recordset on the connection con. It adds one grid
''' row per record. pID must be set before RefreshHistory is called.
''' </summary>
Public Class frmPatientHistory

    Sub RefreshHistory()
        ' Clearing comes before the pID check, so a zero pID leaves all grids empty instead of
        ' showing an earlier patient.
        gridComplains.Rows.Clear() : gridAI.Rows.Clear() : gridPrescription.Rows.Clear() : gridSigns.Rows.Clear()

        If pID = 0 Then Exit Sub

        Dim rs As New ADODB.Recordset
        ' Records sort newest date first, then alphabetically by text within the same date.
        rs.Open("Select * from ptComplainsHistory where ID = " & pID & " ORDER BY Ondate Desc,Complain", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            ' OnDate is converted to text, parsed with CDate, then shown as day, short month name
            ' and four-digit year.
            gridComplains.Rows.Add(CDate(rs.Fields("OnDate").Value.ToString).ToString("dd-MMM-yyyy"), rs.Fields("Complain").Value.ToString)
            rs.MoveNext()
        Loop
        ' The recordset must be closed before it can be reopened for the next table.
        rs.Close()
        rs.Open("Select * from ptSignsHistory where ID = " & pID & " ORDER BY Ondate Desc,Sign", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            gridSigns.Rows.Add(CDate(rs.Fields("OnDate").Value.ToString).ToString("dd-MMM-yyyy"), rs.Fields("Sign").Value.ToString)
            rs.MoveNext()
        Loop
        rs.Close()
        rs.Open("Select * from ptAdvisedInvestigationHistory where ID = " & pID & " ORDER BY Ondate Desc,Tests", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            gridAI.Rows.Add(CDate(rs.Fields("OnDate").Value.ToString).ToString("dd-MMM-yyyy"), rs.Fields("Tests").Value.ToString)
            rs.MoveNext()
        Loop
        rs.Close()
        rs.Open("Select * from ptPrescriptionHistory where ID = " & pID & " ORDER BY Ondate Desc,Variety", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            gridPrescription.Rows.Add(CDate(rs.Fields("OnDate").Value.ToString).ToString("dd-MMM-yyyy"), rs.Fields("Variety").Value.ToString, rs.Fields("Amount").Value.ToString, rs.Fields("Food").Value.ToString, rs.Fields("Dosage").Value.ToString)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    Private Sub frmPatientHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
