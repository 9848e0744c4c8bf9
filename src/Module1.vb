' Holds the program-wide state and helpers the forms share: the ADO connection con, the doctor's
' details, the current patient ID pID and the database path. OpenDatabase must run before any
' helper that queries through con. Lookup lists are read from the database into combo boxes. The
' add and remove routines for drugs and diseases write to the database first. They then mirror the
' change into whichever forms already have a window handle, so those forms are not reloaded.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Module Module1
    ''' <summary>
    ''' Filled by LoadSettings from the saved Options settings, with placeholder text when a value
    ''' was never saved.
    ''' </summary>
    Public docName, qualification, address, phone, email As String
    ''' <summary>
    ''' The single connection every query in this module goes through; OpenDatabase opens it.
    ''' </summary>
    Public con As New ADODB.Connection
    Public obj As New ADODB.Recordset
    Public objuser As New ADODB.Recordset
    Public isDemo As Boolean = False
    Class ListItemData
        Public ItemText As String
        Public ItemData As String
        Sub New(ByVal newText As String, ByVal newData As String)
            ItemText = newText
            ItemData = newData
        End Sub
        Public Overrides Function ToString() As String
            Return ItemText
        End Function
        Public Function Value() As String
            Return ItemData
        End Function
    End Class
    Public dbPath As New String(Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\" & My.Application.Info.AssemblyName & "\Patient Manager.mdb")
    ''' <summary>
    ''' pID is the patient GetPatientsList tries to reselect; 0 means no patient.
    ''' </summary>
    Public pID As Integer = 0, isNewPatient As Boolean = False

    ''' <summary>
    ''' Opens con on the database at dbPath. With no file there yet, the folder is made and the
    ''' tables are created from schema.sql, which ships beside the program.
    ''' </summary>
    Public Sub OpenDatabase()
        ' Read before anything else, because it decides whether schema.sql is run on the newly
        ' opened file.
        Dim isNew As Boolean = Not IO.File.Exists(dbPath)
        ' Does nothing when the folder already exists.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(dbPath))
        con.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbPath)
        If isNew Then con.Execute(IO.File.ReadAllText(Application.StartupPath & "\schema.sql"))
    End Sub
    Public Sub LoadSettings()
        ' Each value comes from the Options section under the assembly name. The qualification
        ' default holds a literal backslash-n pair, not a line break, since VB strings have no
        ' escapes.
        docName = GetSetting(My.Application.Info.AssemblyName, "Options", "Name", "Dr. XYZ")
        qualification = GetSetting(My.Application.Info.AssemblyName, "Options", "Qualification", "MBBS, General Physician\n\nHead of Department, XYZ Hospital")
        address = GetSetting(My.Application.Info.AssemblyName, "Options", "Address", "xx, SOME AREA, SOME CITY")
        phone = GetSetting(My.Application.Info.AssemblyName, "Options", "Phone", "O: 0141-2345678 M: 1234567890")
        email = GetSetting(My.Application.Info.AssemblyName, "Options", "Email", "abc@xyz.com")
    End Sub

    ''' <summary>
    ''' Lists the distinct values of one column in cmb, sorted. With clr False the current items
    ''' stay and only values not yet listed are appended.
    ''' </summary>
    Public Sub FillCombo(ByVal field As String, ByVal tblName As String, ByVal cmb As Windows.Forms.ComboBox, Optional ByVal clr As Boolean = True)
        If clr Then cmb.Items.Clear()
        Dim objTemp As New ADODB.Recordset
        objTemp.Open("Select distinct [" & field & "] from " & tblName & " order by " & field, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        While Not objTemp.EOF
            ' The Contains check keeps duplicates out when earlier items were kept. A Null in the
            ' column comes out as an empty string.
            If Not cmb.Items.Contains(objTemp.Fields(field).Value.ToString) Then cmb.Items.Add(objTemp.Fields(field).Value.ToString)
            objTemp.MoveNext()
        End While
        objTemp.Close()
    End Sub

    ''' <summary>
    ''' Whole years of age from the picker's date: the birthday is moved into the current year, and
    ''' one is taken off if that day is still ahead of now. Example: born in June and checked in
    ''' March 30 years later, bDate falls in June, still ahead, so 30 - 1 = 29. Checked on the
    ''' birthday itself, bDate is midnight and not after now, so 30.
    ''' </summary>
    Public Function GetAge(ByRef dtp As Windows.Forms.DateTimePicker) As Integer
        Dim dob As DateTime = dtp.Value
        Dim bDate As DateTime = dob.Date.AddYears(Now.Year - dob.Year)
        Dim lBirthDays As Integer = Now.Year - dob.Year
        If Date.Compare(bDate, Now) > 0 Then lBirthDays = lBirthDays - 1
        Return lBirthDays
    End Function

    ''' <summary>
    ''' Shows a built report in the shared frmReport viewer, as given; no parameters are set here.
    ''' </summary>
    Sub LoadReportsCR(ByVal cr As ReportDocument)
        frmReport.report1.ReportSource = cr
        frmReport.Show()
        frmReport.Visible = True
    End Sub

    ''' <summary>
    ''' Fills cmb with every patient as "name (ID: n)", keeping the ID as the item's value, then
    ''' selects the patient in pID.
    ''' </summary>
    Public Sub GetPatientsList(ByRef cmb As ComboBox)
        Dim prvPInList As Integer = 0
        cmb.Items.Clear()
        Dim objTemp As New ADODB.Recordset
        objTemp.Open("Select ID, pName from ptInfo order by pName Asc", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        While Not objTemp.EOF
            cmb.Items.Add(New ListItemData(objTemp.Fields("pName").Value.ToString & " (ID: " & objTemp.Fields("ID").Value.ToString & ")", objTemp.Fields("ID").Value.ToString))
            ' Count right after Add is the item's 1-based position, so prvPInList stays 0 only
            ' when no row matched pID.
            If CInt(objTemp.Fields("ID").Value) = pID Then prvPInList = cmb.Items.Count
            objTemp.MoveNext()
        End While
        objTemp.Close()
        If prvPInList > 0 Then
            cmb.SelectedIndex = prvPInList - 1
        Else
            ' No message when pID is 0. Either way the last item, the alphabetically last name, is
            ' selected when the list is not empty.
            If pID <> 0 Then MsgBox("No such Patient Found.", MsgBoxStyle.Information)
            If cmb.Items.Count > 0 Then cmb.SelectedIndex = cmb.Items.Count - 1
        End If
        cmb.Focus()
    End Sub

    ''' <summary>
    ''' Inserts the drug with placeholder details, then adds its name to the drug lists of forms
    ''' that are already open.
    ''' </summary>
    Public Sub AddNewDrug(ByVal drug As String)
        ' Doubling single quotes keeps a name that contains an apostrophe inside the SQL string
        ' literal.
        con.Execute("INSERT INTO DrugList (DrugName,Dose,Allergies,MoA,PK,TI,SP,mg,unit,Food,Frequency) values ('" & Replace(drug, "'", "''") & "',0,'---','---','---','---','---',0,'mg','After Food','1-0-1')")
        If frmDrugVariety.IsHandleCreated Then
            frmDrugVariety.cmbAddnDrugs.Items.Add(drug)
            frmDrugVariety.cmbPrimaryDrug.Items.Add(drug)
            frmDrugVariety.RefreshIncompleteMedicines()
        End If
        If frmDrugs.IsHandleCreated Then
            frmDrugs.cmbDrugIA.Items.Add(drug)
            frmDrugs.cmbDrug.Items.Add(drug)
        End If
    End Sub

    ''' <summary>
    ''' Deletes every row naming the drug in the variety, exception, interaction and drug tables
    ''' before it updates open forms.
    ''' </summary>
    Public Sub RemoveDrug(ByVal drug As String)
        con.Execute("DELETE FROM VarietyList WHERE PrimaryDrug like '" & Replace(drug, "'", "''") & "'")
        con.Execute("DELETE FROM DrugExceptions WHERE DrugName like '" & Replace(drug, "'", "''") & "'")
        ' Interaction rows are removed whether the drug is on either side of the pair.
        con.Execute("DELETE FROM DrugInteraction WHERE DrugName like '" & Replace(drug, "'", "''") & "' or DIA like '" & Replace(drug, "'", "''") & "'")
        con.Execute("DELETE FROM DrugList WHERE DrugName like '" & Replace(drug, "'", "''") & "'")
        con.Execute("DELETE FROM VarietyAddnDrugs WHERE AddnDrugName like '" & Replace(drug, "'", "''") & "'")
        If frmDrugVariety.IsHandleCreated Then
            frmDrugVariety.cmbAddnDrugs.Items.Remove(drug)
            frmDrugVariety.cmbPrimaryDrug.Items.Remove(drug)
            ' Rebuilt from the table, since deleting VarietyList rows may have removed whole
            ' varieties; the first one is then selected.
            FillCombo("Variety", "VarietyList", frmDrugVariety.cmbVariety)
            If frmDrugVariety.cmbVariety.Items.Count > 0 Then frmDrugVariety.cmbVariety.SelectedIndex = 0
        End If
        If frmDrugs.IsHandleCreated Then
            frmDrugs.cmbDrug.Items.Remove(drug)
            frmDrugs.cmbDrugIA.Items.Remove(drug)
        End If
    End Sub

    ''' <summary>
    ''' Stores the disease, then adds it to every disease list on open forms, including family
    ''' history and past illness.
    ''' </summary>
    Public Sub AddDisease(ByVal disease As String)
        con.Execute("Insert into Diseases(Disease) values ('" & Replace(disease, "'", "''") & "')")
        If frmDisease.IsHandleCreated Then frmDisease.listDisease.Items.Add(disease)
        If frmDrugs.IsHandleCreated Then frmDrugs.cmbDiseases.Items.Add(disease)
        If frmPatient.IsHandleCreated Then
            frmPatient.cmbDiseases.Items.Add(disease)
            frmPatient.cmbFamilyHistory.Items.Add(disease)
            frmPatient.cmbPastIllness.Items.Add(disease)
        End If
    End Sub

    ''' <summary>
    ''' Removes the disease and its drug exception rows, then drops it from open forms. frmDrugs'
    ''' selection goes back to the first item when any remain.
    ''' </summary>
    Public Sub RemoveDisease(ByVal disease As String)
        con.Execute("DELETE FROM Diseases WHERE Disease like '" & Replace(disease, "'", "''") & "'")
        con.Execute("DELETE FROM DrugExceptions WHERE Disease like '" & Replace(disease, "'", "''") & "'")
        If frmDrugs.IsHandleCreated Then
            frmDrugs.cmbDiseases.Items.Remove(disease)
            If frmDrugs.cmbDiseases.Items.Count > 0 Then frmDrugs.cmbDiseases.SelectedIndex = 0
        End If
        If frmPatient.IsHandleCreated Then
            frmPatient.cmbDiseases.Items.Remove(disease)
            frmPatient.cmbFamilyHistory.Items.Remove(disease)
            frmPatient.cmbPastIllness.Items.Remove(disease)
        End If
        If frmDisease.IsHandleCreated Then frmDisease.listDisease.Items.Remove(disease)
    End Sub

End Module
