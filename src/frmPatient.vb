''' <summary>
''' Edits one patient at a time, held in the shared pID (0 while no saved patient is shown),
''' together with that patient's entry lists, prescription lines and today's measurements. Each
''' list-style entry kind is described once by an Entry and found through the entries dictionary by
''' both its add button and its list, so one click handler and one key handler serve all seven
''' kinds. Adding or deleting an entry or a prescription line writes to the database at once and
''' then reloads the list from it. Save writes the patient details, replaces today's ptDiag row and
''' copies four visit tables into their History tables for today. Entries and prescriptions need a
''' saved patient, so a new patient must be saved first.
''' </summary>
Public Class frmPatient

    ''' <summary>
    ''' One kind of entry of the current visit: the table and column it is stored in under the
    ''' patient's ID, the combo it is typed in and the list that shows it. Disease entries offer
    ''' the names in Diseases.
    ''' </summary>
    Private Class Entry
        Public Table, Column As String
        Public Combo As ComboBox
        Public List As ListBox
        ''' <summary>
        ''' True makes the combo offer names from Diseases and routes a new name through AddDisease,
        ''' not just into this combo.
        ''' </summary>
        Public IsDisease As Boolean
    End Class

    ''' <summary>
    ''' Each entry kind, found by its V button and by its list.
    ''' </summary>
    Private ReadOnly entries As New Dictionary(Of Object, Entry)

    ''' <summary>
    ''' The visit tables copied into their history tables on Save, with the columns copied.
    ''' </summary>
    Private ReadOnly historyTables As String()() = {
        New String() {"ptComplains", "Complain"},
        New String() {"ptSigns", "Sign"},
        New String() {"ptAdvisedInvestigation", "Tests"},
        New String() {"ptPrescription", "Variety, Amount, Dosage, Food"}}

    ''' <summary>
    ''' Runs SQL whose values are ? placeholders, bound in order, and gives the rows it returns.
    ''' </summary>
    Private Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As ADODB.Recordset
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = con
        cmd.CommandText = sql
        ' The first argument of Execute is left out and the values go in as its parameter array.
        ' Statements that return no rows still give a Recordset, which the INSERT, UPDATE and
        ' DELETE callers ignore.
        Return cmd.Execute(, values)
    End Function

    ''' <summary>
    ''' A blank field is stored as "---", the placeholder that the prints leave out.
    ''' </summary>
    Private Function Blank(ByVal value As String) As String
        ' Only an empty string is replaced, so " " is stored as it is, while "" becomes "---".
        If value = "" Then Return "---"
        Return value
    End Function

    Private Sub AddEntryKind(ByVal table As String, ByVal column As String, ByVal combo As ComboBox, ByVal list As ListBox, ByVal button As Button, ByVal isDisease As Boolean)
        Dim kind As New Entry With {.Table = table, .Column = column, .Combo = combo, .List = list, .IsDisease = isDisease}
        ' The button and the list both map to the same Entry object, so a click or a key on either
        ' finds the same table, column and controls.
        entries(button) = kind
        entries(list) = kind
        ' Disease kinds take their suggestions from Diseases.Disease; the other kinds take them
        ' from their own column and table.
        If isDisease Then
            FillCombo("Disease", "Diseases", combo)
        Else
            FillCombo(column, table, combo)
        End If
    End Sub

    Private Sub frmPatient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddEntryKind("ptComplains", "Complain", cmbComplain, listComplains, btnAddComplain, False)
        AddEntryKind("ptSigns", "Sign", cmbSign, listSigns, btnAddSign, False)
        AddEntryKind("ptAllergies", "Allergies", cmbAllergy, listAllergies, btnAddAllergy, False)
        AddEntryKind("ptAdvisedInvestigation", "Tests", cmbTest, listTests, btnAddTest, False)
        ' These three kinds share the disease names as suggestions, even though each keeps its own
        ' table.
        AddEntryKind("ptDiseases", "Disease", cmbDiseases, listDiseases, btnAddDiseases, True)
        AddEntryKind("ptFamilyHistory", "FamilyHistory", cmbFamilyHistory, listFamilyHistory, btnAddFamilyHistory, True)
        AddEntryKind("ptPastIllness", "PastIllness", cmbPastIllness, listPastIllness, btnAddPastIllness, True)
        FillCombo("Variety", "VarietyList", cmbVariety)
        FillCombo("Frequency", "DrugList", cmbDosage)
        FillCombo("Food", "DrugList", cmbFood)
        ' Gender, Status and Religion take their suggestions from the values stored in ptInfo.
        FillCombo("Gender", "ptInfo", cmbGender)
        FillCombo("Status", "ptInfo", cmbStatus)
        FillCombo("Religion", "ptInfo", cmbReligion)
        GetPatientsList(cmbPatient)
    End Sub

    Private Sub cmbPatient_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPatient.SelectedIndexChanged
        ' Setting SelectedIndex to -1 in btnNew_Click raises this event with no item, and this
        ' exit keeps pID at 0.
        If cmbPatient.SelectedItem Is Nothing Then Exit Sub
        ' The item's Value is the patient's ID, as text or a number, and CInt turns it into the
        ' key used by every query here.
        pID = CInt(CType(cmbPatient.SelectedItem, ListItemData).Value())
        isNewPatient = False
        LoadPatient()
    End Sub

    ''' <summary>
    ''' Shows the patient pID: details, entries, prescription lines and today's measurements.
    ''' </summary>
    Private Sub LoadPatient()
        ' Clearing first keeps the previous patient's values from showing when this patient has no
        ' row or has blank fields.
        ClearPatient()
        Dim rs As ADODB.Recordset = Query("Select * from ptInfo where ID = ?", pID)
        If Not rs.EOF Then
            txtName.Text = rs.Fields("PName").Value.ToString
            txtAddress.Text = rs.Fields("address").Value.ToString
            ' A null birthday keeps the today's date set by ClearPatient. Setting Value raises
            ' ValueChanged, which recomputes txtAge.
            If Not IsDBNull(rs.Fields("birthday").Value) Then dtpBirthday.Value = CDate(rs.Fields("birthday").Value)
            cmbGender.Text = rs.Fields("Gender").Value.ToString
            cmbStatus.Text = rs.Fields("Status").Value.ToString
            cmbReligion.Text = rs.Fields("Religion").Value.ToString
            txtForDays.Text = rs.Fields("ForDays").Value.ToString
            txtDiagnosis.Text = rs.Fields("Diag_Internal").Value.ToString
        End If
        rs.Close()
        ' Distinct removes the second key per kind, so each list is queried once instead of twice.
        For Each kind As Entry In entries.Values.Distinct()
            ListEntries(kind)
        Next
        ListPrescription()
        ' Only the measurements taken today are shown; a patient last seen yesterday shows empty
        ' boxes.
        rs = Query("Select * from ptDiag where ID = ? and OnDate = ?", pID, Date.Today)
        If Not rs.EOF Then
            txtWeight.Text = rs.Fields("Weight").Value.ToString
            txtBP.Text = rs.Fields("BP").Value.ToString
            txtTemp.Text = rs.Fields("T").Value.ToString
            txtPulse.Text = rs.Fields("PR").Value.ToString
            txtResp.Text = rs.Fields("RR").Value.ToString
        End If
        rs.Close()
    End Sub

    Private Sub ClearPatient()
        For Each box As Control In New Control() {txtName, txtAddress, cmbGender, cmbStatus, cmbReligion, txtForDays, txtDiagnosis, txtWeight, txtBP, txtTemp, txtPulse, txtResp}
            box.Text = ""
        Next
        For Each kind As Entry In entries.Values
            kind.List.Items.Clear()
        Next
        gridPrescription.Rows.Clear()
        ' Resetting the birthday to today also resets txtAge through dtpBirthday_ValueChanged, as
        ' long as the value actually changes.
        dtpBirthday.Value = Date.Today
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        isNewPatient = True
        ' pID = 0 marks that no saved patient is shown, so the add buttons refuse until Save gives
        ' the patient an ID.
        pID = 0
        cmbPatient.SelectedIndex = -1
        ClearPatient()
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' GetPatientsList selects the patient of that ID, or says there is none.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' Val reads the leading number and CInt rounds it: "12abc" gives 12, "12.7" gives 13 and
        ' "abc" gives 0.
        pID = CInt(Val(txtFindID.Text))
        GetPatientsList(cmbPatient)
    End Sub

    Private Sub dtpBirthday_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpBirthday.ValueChanged
        txtAge.Text = GetAge(dtpBirthday).ToString
    End Sub

    ''' <summary>
    ''' Inserts a new patient or updates the shown one, then records today's visit: today's
    ''' measurements and a copy of the entries in the history tables, replacing an earlier copy of
    ''' the same day.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtName.Text = "" Then
            MsgBox("Please fill Patient Name...", MsgBoxStyle.Information)
            txtName.Focus()
            Exit Sub
        End If
        ' The order of these values matches the column list of both the INSERT and the UPDATE; the
        ' UPDATE appends pID last for its WHERE.
        Dim values As New List(Of Object) From {txtName.Text, txtAddress.Text, dtpBirthday.Value.Date, GetAge(dtpBirthday), cmbGender.Text, cmbStatus.Text, cmbReligion.Text, txtForDays.Text, txtDiagnosis.Text}
        ' pID = 0 also counts as new, for example when nothing has been chosen since the form
        ' opened.
        If isNewPatient Or pID = 0 Then
            Query("INSERT INTO ptInfo (PName, address, birthday, Age, Gender, Status, Religion, ForDays, Diag_Internal) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)", values.ToArray())
            ' The row with the largest ID is taken to be the one just inserted, and its ID becomes
            ' pID for the rows saved below.
            pID = CInt(Query("Select MAX(ID) AS ID from ptInfo").Fields("ID").Value)
            isNewPatient = False
        Else
            values.Add(pID)
            Query("UPDATE ptInfo SET PName = ?, address = ?, birthday = ?, Age = ?, Gender = ?, Status = ?, Religion = ?, ForDays = ?, Diag_Internal = ? WHERE ID = ?", values.ToArray())
        End If

        ' Deleting first leaves one ptDiag row per patient per day, so saving twice on the same
        ' day replaces the measurements. Blank stores empty boxes as "---".
        Query("DELETE FROM ptDiag WHERE ID = ? AND OnDate = ?", pID, Date.Today)
        Query("INSERT INTO ptDiag (ID, OnDate, Weight, BP, T, PR, RR) VALUES (?, ?, ?, ?, ?, ?, ?)", pID, Date.Today, Blank(txtWeight.Text), Blank(txtBP.Text), Blank(txtTemp.Text), Blank(txtPulse.Text), Blank(txtResp.Text))
        For Each visit As String() In historyTables
            Query("DELETE FROM " & visit(0) & "History WHERE ID = ? AND OnDate = ?", pID, Date.Today)
            ' For {"ptSigns", "Sign"} this builds "INSERT INTO ptSignsHistory (ID, OnDate, Sign)
            ' SELECT ID, ?, Sign FROM ptSigns WHERE ID = ?". The placeholders bind Date.Today and
            ' then pID, in that order.
            Query("INSERT INTO " & visit(0) & "History (ID, OnDate, " & visit(1) & ") SELECT ID, ?, " & visit(1) & " FROM " & visit(0) & " WHERE ID = ?", Date.Today, pID)
        Next

        MsgBox("Successfully Saved.", MsgBoxStyle.Information)
        ' Reloading the patient combo makes a newly inserted patient selectable.
        GetPatientsList(cmbPatient)
    End Sub

    Private Sub ListEntries(ByVal kind As Entry)
        kind.List.Items.Clear()
        ' The table and column come from the Entry fields set in frmPatient_Load, not from typed
        ' text. The brackets let the column be read whatever its name.
        Dim rs As ADODB.Recordset = Query("Select [" & kind.Column & "] from " & kind.Table & " where ID = ?", pID)
        Do While Not rs.EOF
            kind.List.Items.Add(rs.Fields(kind.Column).Value.ToString)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' With no saved patient nothing is added and the name box takes the focus. A disease name
    ''' not yet in Diseases joins it through AddDisease, which also fills the disease combos.
    ''' </summary>
    Private Sub btnAddEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddComplain.Click, btnAddSign.Click, btnAddAllergy.Click, btnAddTest.Click, btnAddDiseases.Click, btnAddFamilyHistory.Click, btnAddPastIllness.Click
        ' The sender is the clicked button, one of the two keys registered for each kind.
        Dim kind As Entry = entries(sender)
        If pID = 0 Then
            txtName.Focus()
            Exit Sub
        End If
        If kind.Combo.Text = "" Then
            kind.Combo.Focus()
            Exit Sub
        End If
        Dim text As String = kind.Combo.Text
        ' A text already in the list is not inserted again, but it can still join the combo below.
        If Not kind.List.Items.Contains(text) Then
            Query("INSERT INTO " & kind.Table & " (ID, [" & kind.Column & "]) VALUES (?, ?)", pID, text)
        End If
        ' A new non-disease text joins this combo only until the form is loaded again. A disease
        ' name goes to AddDisease, which fills the disease combos.
        If Not kind.Combo.Items.Contains(text) Then
            If kind.IsDisease Then
                AddDisease(text)
            Else
                kind.Combo.Items.Add(text)
            End If
        End If
        ' The list is reloaded from the table rather than appended to, so it shows exactly what is
        ' stored.
        ListEntries(kind)
        kind.Combo.Focus()
    End Sub

    Private Sub listEntry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listComplains.KeyDown, listSigns.KeyDown, listAllergies.KeyDown, listTests.KeyDown, listDiseases.KeyDown, listFamilyHistory.KeyDown, listPastIllness.KeyDown
        Dim kind As Entry = entries(sender)
        If e.KeyCode = Keys.Delete And kind.List.SelectedIndex > -1 Then
            ' The row is matched by patient and text, so every row of this patient with that text
            ' is deleted.
            Query("DELETE FROM " & kind.Table & " WHERE ID = ? AND [" & kind.Column & "] = ?", pID, kind.List.SelectedItem.ToString)
            ListEntries(kind)
        End If
    End Sub

    Private Sub ListPrescription()
        gridPrescription.Rows.Clear()
        Dim rs As ADODB.Recordset = Query("Select * from ptPrescription where ID = ?", pID)
        Do While Not rs.EOF
            ' The column order Variety, Amount, Dosage, Food is the order that
            ' gridPrescription_KeyDown reads back as cells 0 to 3.
            gridPrescription.Rows.Add(rs.Fields("Variety").Value.ToString, rs.Fields("Amount").Value.ToString, rs.Fields("Dosage").Value.ToString, rs.Fields("Food").Value.ToString)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    Private Sub btnAddPrescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPrescription.Click
        If pID = 0 Then
            txtName.Focus()
            Exit Sub
        End If
        If cmbVariety.Text = "" Then
            cmbVariety.Focus()
            Exit Sub
        End If
        ' Only Variety is required. The other fields are stored as "---" when empty, so the grid
        ' shows stored text that the delete can match with =.
        Query("INSERT INTO ptPrescription (ID, Variety, Amount, Dosage, Food) VALUES (?, ?, ?, ?, ?)", pID, cmbVariety.Text, Blank(txtAmount.Text), Blank(cmbDosage.Text), Blank(cmbFood.Text))
        ' Only Amount is cleared; Variety, Dosage and Food stay for entering the next similar
        ' line.
        txtAmount.Text = ""
        ListPrescription()
        cmbVariety.Focus()
    End Sub

    Private Sub gridPrescription_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridPrescription.KeyDown
        If e.KeyCode = Keys.Delete And gridPrescription.CurrentRow IsNot Nothing Then
            Dim cells As DataGridViewCellCollection = gridPrescription.CurrentRow.Cells
            ' Every column of the row must match, so two identical lines of the same patient are
            ' deleted together.
            Query("DELETE FROM ptPrescription WHERE ID = ? AND Variety = ? AND Amount = ? AND Dosage = ? AND Food = ?", pID, cells(0).Value, cells(1).Value, cells(2).Value, cells(3).Value)
            ListPrescription()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on to the next control in tab order, as on the other forms.
    ''' </summary>
    Private Sub box_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFindID.KeyDown, txtName.KeyDown, txtAddress.KeyDown, dtpBirthday.KeyDown, cmbGender.KeyDown, cmbStatus.KeyDown, cmbReligion.KeyDown, txtForDays.KeyDown, txtDiagnosis.KeyDown, txtWeight.KeyDown, txtBP.KeyDown, txtTemp.KeyDown, txtPulse.KeyDown, txtResp.KeyDown, cmbComplain.KeyDown, cmbSign.KeyDown, cmbAllergy.KeyDown, cmbTest.KeyDown, cmbDiseases.KeyDown, cmbFamilyHistory.KeyDown, cmbPastIllness.KeyDown, cmbVariety.KeyDown, txtAmount.KeyDown, cmbDosage.KeyDown, cmbFood.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub btnHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistory.Click
        frmPatientHistory.Show()
        ' The history form is shown first and then refreshed; it reads the shared pID.
        frmPatientHistory.RefreshHistory()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Each print needs a saved patient; with pID = 0 nothing is printed.
        If pID <> 0 Then PrintDiagnosis(pID)
    End Sub

    Private Sub btnPrintH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintH.Click
        If pID <> 0 Then PrintHDiagnosis(pID)
    End Sub

    Private Sub btnPrintInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintInfo.Click
        If pID <> 0 Then PrintPatientInfo(pID)
    End Sub

    Private Sub btnDrugs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrugs.Click
        frmDrugs.Show()
    End Sub

    Private Sub btnTradeNames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTradeNames.Click
        frmDrugVariety.Show()
    End Sub

    Private Sub btnDiseases_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiseases.Click
        frmDisease.Show()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
