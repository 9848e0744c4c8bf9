<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPatient
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbPatient = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFindID = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtpBirthday = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbGender = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbReligion = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtForDays = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtDiagnosis = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtBP = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTemp = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtPulse = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtResp = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbComplain = New System.Windows.Forms.ComboBox()
        Me.btnAddComplain = New System.Windows.Forms.Button()
        Me.listComplains = New System.Windows.Forms.ListBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbSign = New System.Windows.Forms.ComboBox()
        Me.btnAddSign = New System.Windows.Forms.Button()
        Me.listSigns = New System.Windows.Forms.ListBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbAllergy = New System.Windows.Forms.ComboBox()
        Me.btnAddAllergy = New System.Windows.Forms.Button()
        Me.listAllergies = New System.Windows.Forms.ListBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbTest = New System.Windows.Forms.ComboBox()
        Me.btnAddTest = New System.Windows.Forms.Button()
        Me.listTests = New System.Windows.Forms.ListBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbDiseases = New System.Windows.Forms.ComboBox()
        Me.btnAddDiseases = New System.Windows.Forms.Button()
        Me.listDiseases = New System.Windows.Forms.ListBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbFamilyHistory = New System.Windows.Forms.ComboBox()
        Me.btnAddFamilyHistory = New System.Windows.Forms.Button()
        Me.listFamilyHistory = New System.Windows.Forms.ListBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbPastIllness = New System.Windows.Forms.ComboBox()
        Me.btnAddPastIllness = New System.Windows.Forms.Button()
        Me.listPastIllness = New System.Windows.Forms.ListBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbVariety = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmbDosage = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmbFood = New System.Windows.Forms.ComboBox()
        Me.btnAddPrescription = New System.Windows.Forms.Button()
        Me.gridPrescription = New System.Windows.Forms.DataGridView()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnHistory = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnPrintH = New System.Windows.Forms.Button()
        Me.btnPrintInfo = New System.Windows.Forms.Button()
        Me.btnDrugs = New System.Windows.Forms.Button()
        Me.btnTradeNames = New System.Windows.Forms.Button()
        Me.btnDiseases = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.colVariety = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDosage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFood = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.gridPrescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&Patient"
        '
        'cmbPatient
        '
        Me.cmbPatient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPatient.Location = New System.Drawing.Point(85, 12)
        Me.cmbPatient.Name = "cmbPatient"
        Me.cmbPatient.Size = New System.Drawing.Size(330, 27)
        Me.cmbPatient.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(430, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "&ID"
        '
        'txtFindID
        '
        Me.txtFindID.Location = New System.Drawing.Point(460, 12)
        Me.txtFindID.Name = "txtFindID"
        Me.txtFindID.Size = New System.Drawing.Size(60, 27)
        Me.txtFindID.TabIndex = 3
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(525, 10)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(80, 30)
        Me.btnFind.TabIndex = 4
        Me.btnFind.Text = "&Find"
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(615, 10)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(80, 30)
        Me.btnNew.TabIndex = 5
        Me.btnNew.Text = "&New"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(110, 55)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(290, 27)
        Me.txtName.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(110, 90)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(290, 27)
        Me.txtAddress.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Born"
        '
        'dtpBirthday
        '
        Me.dtpBirthday.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpBirthday.Location = New System.Drawing.Point(110, 125)
        Me.dtpBirthday.Name = "dtpBirthday"
        Me.dtpBirthday.Size = New System.Drawing.Size(160, 27)
        Me.dtpBirthday.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(285, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Age"
        '
        'txtAge
        '
        Me.txtAge.Location = New System.Drawing.Point(330, 125)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.ReadOnly = True
        Me.txtAge.Size = New System.Drawing.Size(70, 27)
        Me.txtAge.TabIndex = 13
        Me.txtAge.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 163)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Gender"
        '
        'cmbGender
        '
        Me.cmbGender.Location = New System.Drawing.Point(110, 160)
        Me.cmbGender.Name = "cmbGender"
        Me.cmbGender.Size = New System.Drawing.Size(100, 27)
        Me.cmbGender.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(220, 163)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Status"
        '
        'cmbStatus
        '
        Me.cmbStatus.Location = New System.Drawing.Point(290, 160)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(110, 27)
        Me.cmbStatus.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 198)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Religion"
        '
        'cmbReligion
        '
        Me.cmbReligion.Location = New System.Drawing.Point(110, 195)
        Me.cmbReligion.Name = "cmbReligion"
        Me.cmbReligion.Size = New System.Drawing.Size(100, 27)
        Me.cmbReligion.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(220, 198)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Days"
        '
        'txtForDays
        '
        Me.txtForDays.Location = New System.Drawing.Point(290, 195)
        Me.txtForDays.Name = "txtForDays"
        Me.txtForDays.Size = New System.Drawing.Size(110, 27)
        Me.txtForDays.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 233)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Diagnosis"
        '
        'txtDiagnosis
        '
        Me.txtDiagnosis.Location = New System.Drawing.Point(110, 230)
        Me.txtDiagnosis.Name = "txtDiagnosis"
        Me.txtDiagnosis.Size = New System.Drawing.Size(290, 27)
        Me.txtDiagnosis.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 278)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Today: Weight"
        '
        'txtWeight
        '
        Me.txtWeight.Location = New System.Drawing.Point(130, 275)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(70, 27)
        Me.txtWeight.TabIndex = 25
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(215, 278)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "BP"
        '
        'txtBP
        '
        Me.txtBP.Location = New System.Drawing.Point(290, 275)
        Me.txtBP.Name = "txtBP"
        Me.txtBP.Size = New System.Drawing.Size(110, 27)
        Me.txtBP.TabIndex = 27
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 313)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "Temperature"
        '
        'txtTemp
        '
        Me.txtTemp.Location = New System.Drawing.Point(130, 310)
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.Size = New System.Drawing.Size(70, 27)
        Me.txtTemp.TabIndex = 29
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(215, 313)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Pulse"
        '
        'txtPulse
        '
        Me.txtPulse.Location = New System.Drawing.Point(290, 310)
        Me.txtPulse.Name = "txtPulse"
        Me.txtPulse.Size = New System.Drawing.Size(110, 27)
        Me.txtPulse.TabIndex = 31
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 348)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Respiration"
        '
        'txtResp
        '
        Me.txtResp.Location = New System.Drawing.Point(130, 345)
        Me.txtResp.Name = "txtResp"
        Me.txtResp.Size = New System.Drawing.Size(70, 27)
        Me.txtResp.TabIndex = 33
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(420, 55)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Complaints"
        '
        'cmbComplain
        '
        Me.cmbComplain.Location = New System.Drawing.Point(420, 77)
        Me.cmbComplain.Name = "cmbComplain"
        Me.cmbComplain.Size = New System.Drawing.Size(170, 27)
        Me.cmbComplain.Sorted = True
        Me.cmbComplain.TabIndex = 35
        '
        'btnAddComplain
        '
        Me.btnAddComplain.Location = New System.Drawing.Point(594, 77)
        Me.btnAddComplain.Name = "btnAddComplain"
        Me.btnAddComplain.Size = New System.Drawing.Size(26, 27)
        Me.btnAddComplain.TabIndex = 36
        Me.btnAddComplain.Text = "V"
        '
        'listComplains
        '
        Me.listComplains.IntegralHeight = False
        Me.listComplains.Location = New System.Drawing.Point(420, 110)
        Me.listComplains.Name = "listComplains"
        Me.listComplains.Size = New System.Drawing.Size(200, 99)
        Me.listComplains.Sorted = True
        Me.listComplains.TabIndex = 37
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(630, 55)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "Signs"
        '
        'cmbSign
        '
        Me.cmbSign.Location = New System.Drawing.Point(630, 77)
        Me.cmbSign.Name = "cmbSign"
        Me.cmbSign.Size = New System.Drawing.Size(170, 27)
        Me.cmbSign.Sorted = True
        Me.cmbSign.TabIndex = 39
        '
        'btnAddSign
        '
        Me.btnAddSign.Location = New System.Drawing.Point(804, 77)
        Me.btnAddSign.Name = "btnAddSign"
        Me.btnAddSign.Size = New System.Drawing.Size(26, 27)
        Me.btnAddSign.TabIndex = 40
        Me.btnAddSign.Text = "V"
        '
        'listSigns
        '
        Me.listSigns.IntegralHeight = False
        Me.listSigns.Location = New System.Drawing.Point(630, 110)
        Me.listSigns.Name = "listSigns"
        Me.listSigns.Size = New System.Drawing.Size(200, 99)
        Me.listSigns.Sorted = True
        Me.listSigns.TabIndex = 41
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(840, 55)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "Allergies"
        '
        'cmbAllergy
        '
        Me.cmbAllergy.Location = New System.Drawing.Point(840, 77)
        Me.cmbAllergy.Name = "cmbAllergy"
        Me.cmbAllergy.Size = New System.Drawing.Size(170, 27)
        Me.cmbAllergy.Sorted = True
        Me.cmbAllergy.TabIndex = 43
        '
        'btnAddAllergy
        '
        Me.btnAddAllergy.Location = New System.Drawing.Point(1014, 77)
        Me.btnAddAllergy.Name = "btnAddAllergy"
        Me.btnAddAllergy.Size = New System.Drawing.Size(26, 27)
        Me.btnAddAllergy.TabIndex = 44
        Me.btnAddAllergy.Text = "V"
        '
        'listAllergies
        '
        Me.listAllergies.IntegralHeight = False
        Me.listAllergies.Location = New System.Drawing.Point(840, 110)
        Me.listAllergies.Name = "listAllergies"
        Me.listAllergies.Size = New System.Drawing.Size(200, 99)
        Me.listAllergies.Sorted = True
        Me.listAllergies.TabIndex = 45
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(1050, 55)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "Advised Tests"
        '
        'cmbTest
        '
        Me.cmbTest.Location = New System.Drawing.Point(1050, 77)
        Me.cmbTest.Name = "cmbTest"
        Me.cmbTest.Size = New System.Drawing.Size(170, 27)
        Me.cmbTest.Sorted = True
        Me.cmbTest.TabIndex = 47
        '
        'btnAddTest
        '
        Me.btnAddTest.Location = New System.Drawing.Point(1224, 77)
        Me.btnAddTest.Name = "btnAddTest"
        Me.btnAddTest.Size = New System.Drawing.Size(26, 27)
        Me.btnAddTest.TabIndex = 48
        Me.btnAddTest.Text = "V"
        '
        'listTests
        '
        Me.listTests.IntegralHeight = False
        Me.listTests.Location = New System.Drawing.Point(1050, 110)
        Me.listTests.Name = "listTests"
        Me.listTests.Size = New System.Drawing.Size(200, 99)
        Me.listTests.Sorted = True
        Me.listTests.TabIndex = 49
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(420, 225)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 50
        Me.Label21.Text = "Diseases"
        '
        'cmbDiseases
        '
        Me.cmbDiseases.Location = New System.Drawing.Point(420, 247)
        Me.cmbDiseases.Name = "cmbDiseases"
        Me.cmbDiseases.Size = New System.Drawing.Size(170, 27)
        Me.cmbDiseases.Sorted = True
        Me.cmbDiseases.TabIndex = 51
        '
        'btnAddDiseases
        '
        Me.btnAddDiseases.Location = New System.Drawing.Point(594, 247)
        Me.btnAddDiseases.Name = "btnAddDiseases"
        Me.btnAddDiseases.Size = New System.Drawing.Size(26, 27)
        Me.btnAddDiseases.TabIndex = 52
        Me.btnAddDiseases.Text = "V"
        '
        'listDiseases
        '
        Me.listDiseases.IntegralHeight = False
        Me.listDiseases.Location = New System.Drawing.Point(420, 280)
        Me.listDiseases.Name = "listDiseases"
        Me.listDiseases.Size = New System.Drawing.Size(200, 99)
        Me.listDiseases.Sorted = True
        Me.listDiseases.TabIndex = 53
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(630, 225)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 54
        Me.Label22.Text = "Family History"
        '
        'cmbFamilyHistory
        '
        Me.cmbFamilyHistory.Location = New System.Drawing.Point(630, 247)
        Me.cmbFamilyHistory.Name = "cmbFamilyHistory"
        Me.cmbFamilyHistory.Size = New System.Drawing.Size(170, 27)
        Me.cmbFamilyHistory.Sorted = True
        Me.cmbFamilyHistory.TabIndex = 55
        '
        'btnAddFamilyHistory
        '
        Me.btnAddFamilyHistory.Location = New System.Drawing.Point(804, 247)
        Me.btnAddFamilyHistory.Name = "btnAddFamilyHistory"
        Me.btnAddFamilyHistory.Size = New System.Drawing.Size(26, 27)
        Me.btnAddFamilyHistory.TabIndex = 56
        Me.btnAddFamilyHistory.Text = "V"
        '
        'listFamilyHistory
        '
        Me.listFamilyHistory.IntegralHeight = False
        Me.listFamilyHistory.Location = New System.Drawing.Point(630, 280)
        Me.listFamilyHistory.Name = "listFamilyHistory"
        Me.listFamilyHistory.Size = New System.Drawing.Size(200, 99)
        Me.listFamilyHistory.Sorted = True
        Me.listFamilyHistory.TabIndex = 57
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(840, 225)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 58
        Me.Label23.Text = "Past Illness"
        '
        'cmbPastIllness
        '
        Me.cmbPastIllness.Location = New System.Drawing.Point(840, 247)
        Me.cmbPastIllness.Name = "cmbPastIllness"
        Me.cmbPastIllness.Size = New System.Drawing.Size(170, 27)
        Me.cmbPastIllness.Sorted = True
        Me.cmbPastIllness.TabIndex = 59
        '
        'btnAddPastIllness
        '
        Me.btnAddPastIllness.Location = New System.Drawing.Point(1014, 247)
        Me.btnAddPastIllness.Name = "btnAddPastIllness"
        Me.btnAddPastIllness.Size = New System.Drawing.Size(26, 27)
        Me.btnAddPastIllness.TabIndex = 60
        Me.btnAddPastIllness.Text = "V"
        '
        'listPastIllness
        '
        Me.listPastIllness.IntegralHeight = False
        Me.listPastIllness.Location = New System.Drawing.Point(840, 280)
        Me.listPastIllness.Name = "listPastIllness"
        Me.listPastIllness.Size = New System.Drawing.Size(200, 99)
        Me.listPastIllness.Sorted = True
        Me.listPastIllness.TabIndex = 61
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 400)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 62
        Me.Label24.Text = "Trade Name"
        '
        'cmbVariety
        '
        Me.cmbVariety.Location = New System.Drawing.Point(12, 422)
        Me.cmbVariety.Name = "cmbVariety"
        Me.cmbVariety.Size = New System.Drawing.Size(300, 27)
        Me.cmbVariety.Sorted = True
        Me.cmbVariety.TabIndex = 63
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(322, 400)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 64
        Me.Label25.Text = "Amount"
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(322, 422)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(90, 27)
        Me.txtAmount.TabIndex = 65
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(422, 400)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 66
        Me.Label26.Text = "Dosage"
        '
        'cmbDosage
        '
        Me.cmbDosage.Location = New System.Drawing.Point(422, 422)
        Me.cmbDosage.Name = "cmbDosage"
        Me.cmbDosage.Size = New System.Drawing.Size(120, 27)
        Me.cmbDosage.Sorted = True
        Me.cmbDosage.TabIndex = 67
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(552, 400)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 68
        Me.Label27.Text = "Instructions"
        '
        'cmbFood
        '
        Me.cmbFood.Location = New System.Drawing.Point(552, 422)
        Me.cmbFood.Name = "cmbFood"
        Me.cmbFood.Size = New System.Drawing.Size(200, 27)
        Me.cmbFood.Sorted = True
        Me.cmbFood.TabIndex = 69
        '
        'btnAddPrescription
        '
        Me.btnAddPrescription.Location = New System.Drawing.Point(756, 422)
        Me.btnAddPrescription.Name = "btnAddPrescription"
        Me.btnAddPrescription.Size = New System.Drawing.Size(26, 27)
        Me.btnAddPrescription.TabIndex = 70
        Me.btnAddPrescription.Text = "V"
        '
        'gridPrescription
        '
        Me.gridPrescription.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colVariety, Me.colAmount, Me.colDosage, Me.colFood})
        Me.gridPrescription.AllowUserToAddRows = False
        Me.gridPrescription.AllowUserToDeleteRows = False
        Me.gridPrescription.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.gridPrescription.Location = New System.Drawing.Point(12, 455)
        Me.gridPrescription.Name = "gridPrescription"
        Me.gridPrescription.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridPrescription.Size = New System.Drawing.Size(1238, 150)
        Me.gridPrescription.TabIndex = 71
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(12, 620)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(125, 32)
        Me.btnSave.TabIndex = 72
        Me.btnSave.Text = "&Save"
        '
        'btnHistory
        '
        Me.btnHistory.Location = New System.Drawing.Point(151, 620)
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.Size = New System.Drawing.Size(125, 32)
        Me.btnHistory.TabIndex = 73
        Me.btnHistory.Text = "&History"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(290, 620)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(125, 32)
        Me.btnPrint.TabIndex = 74
        Me.btnPrint.Text = "P&rescription"
        '
        'btnPrintH
        '
        Me.btnPrintH.Location = New System.Drawing.Point(429, 620)
        Me.btnPrintH.Name = "btnPrintH"
        Me.btnPrintH.Size = New System.Drawing.Size(125, 32)
        Me.btnPrintH.TabIndex = 75
        Me.btnPrintH.Text = "&Letterhead"
        '
        'btnPrintInfo
        '
        Me.btnPrintInfo.Location = New System.Drawing.Point(568, 620)
        Me.btnPrintInfo.Name = "btnPrintInfo"
        Me.btnPrintInfo.Size = New System.Drawing.Size(125, 32)
        Me.btnPrintInfo.TabIndex = 76
        Me.btnPrintInfo.Text = "Patient &Info"
        '
        'btnDrugs
        '
        Me.btnDrugs.Location = New System.Drawing.Point(707, 620)
        Me.btnDrugs.Name = "btnDrugs"
        Me.btnDrugs.Size = New System.Drawing.Size(125, 32)
        Me.btnDrugs.TabIndex = 77
        Me.btnDrugs.Text = "&Drugs"
        '
        'btnTradeNames
        '
        Me.btnTradeNames.Location = New System.Drawing.Point(846, 620)
        Me.btnTradeNames.Name = "btnTradeNames"
        Me.btnTradeNames.Size = New System.Drawing.Size(125, 32)
        Me.btnTradeNames.TabIndex = 78
        Me.btnTradeNames.Text = "&Trade Names"
        '
        'btnDiseases
        '
        Me.btnDiseases.Location = New System.Drawing.Point(985, 620)
        Me.btnDiseases.Name = "btnDiseases"
        Me.btnDiseases.Size = New System.Drawing.Size(125, 32)
        Me.btnDiseases.TabIndex = 79
        Me.btnDiseases.Text = "Di&seases"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(1124, 620)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(125, 32)
        Me.btnClose.TabIndex = 80
        Me.btnClose.Text = "&Close"
        '
        'colVariety
        '
        Me.colVariety.HeaderText = "Trade Name"
        Me.colVariety.Name = "colVariety"
        Me.colVariety.Width = 400
        '
        'colAmount
        '
        Me.colAmount.HeaderText = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Width = 150
        '
        'colDosage
        '
        Me.colDosage.HeaderText = "Dosage"
        Me.colDosage.Name = "colDosage"
        Me.colDosage.Width = 150
        '
        'colFood
        '
        Me.colFood.HeaderText = "Instructions"
        Me.colFood.Name = "colFood"
        Me.colFood.Width = 300
        '
        'frmPatient
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1262, 665)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbPatient)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtFindID)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dtpBirthday)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtAge)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbGender)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmbReligion)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtForDays)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtDiagnosis)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtWeight)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtBP)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtTemp)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtPulse)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtResp)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cmbComplain)
        Me.Controls.Add(Me.btnAddComplain)
        Me.Controls.Add(Me.listComplains)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.cmbSign)
        Me.Controls.Add(Me.btnAddSign)
        Me.Controls.Add(Me.listSigns)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cmbAllergy)
        Me.Controls.Add(Me.btnAddAllergy)
        Me.Controls.Add(Me.listAllergies)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cmbTest)
        Me.Controls.Add(Me.btnAddTest)
        Me.Controls.Add(Me.listTests)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cmbDiseases)
        Me.Controls.Add(Me.btnAddDiseases)
        Me.Controls.Add(Me.listDiseases)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.cmbFamilyHistory)
        Me.Controls.Add(Me.btnAddFamilyHistory)
        Me.Controls.Add(Me.listFamilyHistory)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.cmbPastIllness)
        Me.Controls.Add(Me.btnAddPastIllness)
        Me.Controls.Add(Me.listPastIllness)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.cmbVariety)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.cmbDosage)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.cmbFood)
        Me.Controls.Add(Me.btnAddPrescription)
        Me.Controls.Add(Me.gridPrescription)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnHistory)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnPrintH)
        Me.Controls.Add(Me.btnPrintInfo)
        Me.Controls.Add(Me.btnDrugs)
        Me.Controls.Add(Me.btnTradeNames)
        Me.Controls.Add(Me.btnDiseases)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmPatient"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Patient Manager"
        CType(Me.gridPrescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbPatient As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFindID As System.Windows.Forms.TextBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpBirthday As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbGender As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbReligion As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtForDays As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtDiagnosis As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtBP As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPulse As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtResp As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbComplain As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddComplain As System.Windows.Forms.Button
    Friend WithEvents listComplains As System.Windows.Forms.ListBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbSign As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddSign As System.Windows.Forms.Button
    Friend WithEvents listSigns As System.Windows.Forms.ListBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbAllergy As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddAllergy As System.Windows.Forms.Button
    Friend WithEvents listAllergies As System.Windows.Forms.ListBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbTest As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddTest As System.Windows.Forms.Button
    Friend WithEvents listTests As System.Windows.Forms.ListBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmbDiseases As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddDiseases As System.Windows.Forms.Button
    Friend WithEvents listDiseases As System.Windows.Forms.ListBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmbFamilyHistory As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddFamilyHistory As System.Windows.Forms.Button
    Friend WithEvents listFamilyHistory As System.Windows.Forms.ListBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbPastIllness As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddPastIllness As System.Windows.Forms.Button
    Friend WithEvents listPastIllness As System.Windows.Forms.ListBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbVariety As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cmbDosage As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmbFood As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddPrescription As System.Windows.Forms.Button
    Friend WithEvents gridPrescription As System.Windows.Forms.DataGridView
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnHistory As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnPrintH As System.Windows.Forms.Button
    Friend WithEvents btnPrintInfo As System.Windows.Forms.Button
    Friend WithEvents btnDrugs As System.Windows.Forms.Button
    Friend WithEvents btnTradeNames As System.Windows.Forms.Button
    Friend WithEvents btnDiseases As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents colVariety As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDosage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFood As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
