''' <summary>
''' Exercises frmPatient as reached through frmLogin with no account. It covers saving and finding
''' patients by ID, adding and removing a visit's entries, the history screen, age from the birthday
''' and printing. NewPatient starts a new database and saves one patient, so tests built on it work
''' with patient ID 1. AddEntry types into a combo box and clicks the add button beside it, the way
''' each kind of entry is added.
''' </summary>
Public Class PatientTests

    ''' <summary>
    ''' Starts the program, which opens the patient screen with no account, and saves a new
    ''' patient there.
    ''' </summary>
    Private Function NewPatient(ByVal name As String) As frmPatient
        NewDatabase()
        Forms.frmLogin.Show()
        Application.DoEvents()
        Dim patient As frmPatient = Forms.frmPatient
        ' New clears the form for a fresh patient, so the save that follows inserts a row instead
        ' of updating the shown one.
        patient.btnNew.PerformClick()
        patient.txtName.Text = name
        patient.cmbGender.Text = "Male"
        Answering(AddressOf patient.btnSave.PerformClick)
        Return patient
    End Function

    Private Sub AddEntry(ByVal combo As ComboBox, ByVal button As Button, ByVal text As String)
        combo.Text = text
        button.PerformClick()
    End Sub

    <Fact>
    Public Sub ANewPatientIsSavedListedAndFoundByID()
        NewDatabase()
        Forms.frmLogin.Show()
        Application.DoEvents()
        Dim patient As frmPatient = Forms.frmPatient
        patient.btnNew.PerformClick()
        patient.txtName.Text = "Ramesh Kumar"
        patient.txtAddress.Text = "4 Lake View"
        ' A birthday one day short of thirty years ago gives age 29, since this year's birthday
        ' has not come yet. txtAge follows the picker at once.
        patient.dtpBirthday.Value = Date.Today.AddYears(-30).AddDays(1)
        Assert.Equal("29", patient.txtAge.Text)
        patient.cmbReligion.Text = "Hindu"
        Assert.Equal({"Successfully Saved."}, Answering(AddressOf patient.btnSave.PerformClick))
        Assert.Equal({"29"}, Rows("Select Age from ptInfo where PName = 'Ramesh Kumar' and address = '4 Lake View' and Religion = 'Hindu'"))
        ' IDs are handed out from 1 in the order patients are saved. The patient combo shows the
        ' name with its ID in brackets.
        Assert.Equal(1, pID)
        Assert.Equal("Ramesh Kumar (ID: 1)", patient.cmbPatient.Text)

        patient.btnNew.PerformClick()
        patient.txtName.Text = "Anita"
        Answering(AddressOf patient.btnSave.PerformClick)
        Assert.Equal(2, pID)
        patient.txtFindID.Text = "1"
        patient.btnFind.PerformClick()
        Assert.Equal("Ramesh Kumar", patient.txtName.Text)
        Assert.Equal("4 Lake View", patient.txtAddress.Text)
        patient.txtFindID.Text = "99"
        ' An ID with no row shows a message instead of loading anything.
        Assert.Equal({"No such Patient Found."}, Answering(AddressOf patient.btnFind.PerformClick))
    End Sub

    <Fact>
    Public Sub SaveIsRefusedWithoutAName()
        NewDatabase()
        Forms.frmPatient.Show()
        Forms.frmPatient.btnNew.PerformClick()
        Assert.Equal({"Please fill Patient Name..."}, Answering(AddressOf Forms.frmPatient.btnSave.PerformClick))
        Assert.Equal({"0"}, Rows("Select count(*) from ptInfo"))
        ' Nor can an entry be added before the patient is saved.
        AddEntry(Forms.frmPatient.cmbComplain, Forms.frmPatient.btnAddComplain, "Cough")
        Assert.Equal({"0"}, Rows("Select count(*) from ptComplains"))
    End Sub

    <Fact>
    Public Sub TheHistoryKeepsOneCopyOfEachDaysVisit()
        Dim patient As frmPatient = NewPatient("Ravi")
        AddEntry(patient.cmbComplain, patient.btnAddComplain, "Cough")
        AddEntry(patient.cmbSign, patient.btnAddSign, "Wheeze")
        AddEntry(patient.cmbTest, patient.btnAddTest, "X-Ray Chest")
        patient.cmbVariety.Text = "Benadryl"
        patient.cmbDosage.Text = "1-1-1"
        patient.btnAddPrescription.PerformClick()
        patient.txtWeight.Text = "70"
        Answering(AddressOf patient.btnSave.PerformClick)
        ' Two saves on the same day leave one ptDiag row, which the single "70" shows. The
        ' untouched BP field is stored as "---".
        Answering(AddressOf patient.btnSave.PerformClick)
        Assert.Equal({"70"}, Rows("Select Weight from ptDiag where BP = '---'"))
        patient.btnHistory.PerformClick()
        Dim history As frmPatientHistory = Forms.frmPatientHistory
        ' The first column of each history grid holds the visit date in dd-MMM-yyyy form.
        Assert.Equal(Date.Today.ToString("dd-MMM-yyyy"), history.gridComplains.Rows(0).Cells(0).Value)
        Assert.Equal({"Cough"}, history.gridComplains.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
        Assert.Equal({"Wheeze"}, history.gridSigns.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
        Assert.Equal({"X-Ray Chest"}, history.gridAI.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
        ' Skip(1) drops the date column. The dose and food that were never filled come back as
        ' "---".
        Assert.Equal({"Benadryl", "---", "---", "1-1-1"}, history.gridPrescription.Rows(0).Cells.Cast(Of DataGridViewCell).Skip(1).Select(Function(c) c.Value))
        Assert.Equal(1, history.gridPrescription.Rows.Count)
    End Sub

    <Fact>
    Public Sub EntriesAreListedRemovedAndLoadedWithThePatient()
        Dim patient As frmPatient = NewPatient("Ravi")
        AddEntry(patient.cmbAllergy, patient.btnAddAllergy, "Penicillin")
        AddEntry(patient.cmbComplain, patient.btnAddComplain, "Cough")
        ' The same complaint added twice is listed once.
        AddEntry(patient.cmbComplain, patient.btnAddComplain, "Cough")
        Assert.Equal({"Cough"}, patient.listComplains.Items.Cast(Of String)())
        patient.listComplains.SelectedIndex = 0
        PressKey(patient.listComplains, Keys.Delete)
        Assert.Empty(Rows("Select Complain from ptComplains"))
        patient.cmbVariety.Text = "Crocin"
        patient.btnAddPrescription.PerformClick()
        ' Delete on the grid acts on the row of the current cell, so a cell is made current first.
        patient.gridPrescription.CurrentCell = patient.gridPrescription.Rows(0).Cells(0)
        PressKey(patient.gridPrescription, Keys.Delete)
        Assert.Equal({"0"}, Rows("Select count(*) from ptPrescription"))
        ' New empties the entry lists, and Find then reloads them from the database for the found
        ' ID.
        patient.btnNew.PerformClick()
        Assert.Empty(patient.listAllergies.Items)
        patient.txtFindID.Text = "1"
        patient.btnFind.PerformClick()
        Assert.Equal({"Penicillin"}, patient.listAllergies.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub ANewDiseaseTypedOnThePatientScreenJoinsTheDiseaseList()
        Dim patient As frmPatient = NewPatient("Ravi")
        patient.btnDiseases.PerformClick()
        ' A past illness not yet known is also added to Diseases, to the open disease screen and
        ' to this form's cmbDiseases.
        AddEntry(patient.cmbPastIllness, patient.btnAddPastIllness, "Typhoid")
        Assert.Equal({"Typhoid"}, Rows("Select Disease from Diseases"))
        Assert.Equal({"Typhoid"}, Rows("Select PastIllness from ptPastIllness where ID = 1"))
        Assert.Equal({"Typhoid"}, Forms.frmDisease.listDisease.Items.Cast(Of String)())
        Assert.Contains("Typhoid", patient.cmbDiseases.Items.Cast(Of String)())
        ' A known disease is not added again.
        AddEntry(patient.cmbDiseases, patient.btnAddDiseases, "Typhoid")
        Assert.Equal({"Typhoid"}, Rows("Select Disease from Diseases"))
    End Sub

    <Fact>
    Public Sub TheAgeCountsFromTheBirthday()
        Dim picker As New DateTimePicker
        picker.Value = Date.Today.AddYears(-24).AddDays(1)
        ' GetAge counts whole years. A birthday one day ahead this year gives 23; on the day
        ' itself it gives 24.
        Assert.Equal(23, GetAge(picker))
        picker.Value = Date.Today.AddYears(-24)
        Assert.Equal(24, GetAge(picker))
    End Sub

    <Fact>
    Public Sub APrintFromTheScreenShowsThatPatientsEntries()
        Dim patient As frmPatient = NewPatient("Ravi")
        AddEntry(patient.cmbComplain, patient.btnAddComplain, "Cough")
        patient.btnPrint.PerformClick()
        ' report1 is the viewer, whose text holds the report's text objects and parameter values,
        ' so the patient's name and complaint show there.
        Assert.Contains("Ravi", Forms.frmReport.report1.Text)
        Assert.Contains("Cough", Forms.frmReport.report1.Text)
        Forms.frmReport.Close()
        patient.btnNew.PerformClick()
        ' With the form cleared by New, printing the info sheet does not open the report screen.
        patient.btnPrintInfo.PerformClick()
        Assert.False(Forms.frmReport.Visible)
    End Sub
End Class
