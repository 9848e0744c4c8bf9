''' <summary>
''' Drives frmDrugs, reached from the patient screen, and checks each action against DrugList,
''' DrugExceptions, DrugInteraction and the variety tables. Answering returns the message boxes that
''' a click raises, so a test can compare the exact refusal or success text. Rows reads the stored
''' rows back or inserts setup rows. Each test opens a new database first, so the drug counts and
''' the incomplete-drug count start from empty.
''' </summary>
Public Class DrugTests

    ''' <summary>
    ''' Opens the drug list from the patient screen, as a user does.
    ''' </summary>
    Private Function OpenDrugs() As frmDrugs
        Forms.frmPatient.Show()
        Forms.frmPatient.btnDrugs.PerformClick()
        Return Forms.frmDrugs
    End Function

    ''' <summary>
    ''' Fill sets the name, dose, mg, unit and mode of action but leaves food and frequency alone.
    ''' The refusal test shows those two hold non-empty values until they are cleared.
    ''' </summary>
    Private Sub Fill(ByVal drugs As frmDrugs, ByVal name As String)
        drugs.cmbDrug.Text = name
        drugs.txtDose.Text = "5"
        drugs.txtMg.Text = "250"
        drugs.cmbUnit.Text = "mg"
        drugs.txtMoA.Text = "Blocks COX"
    End Sub

    <Fact>
    Public Sub ADrugIsSavedAndShownAgain()
        NewDatabase()
        Dim drugs As frmDrugs = OpenDrugs()
        Fill(drugs, "Paracetamol")
        Assert.Equal({"Successfully Added."}, Answering(AddressOf drugs.btnSaveDrug.PerformClick))
        ' Fill never touches SP, yet the row holds "---", so a field left blank is stored as that
        ' marker.
        Assert.Equal({"Paracetamol"}, Rows("Select DrugName from DrugList where Dose = 5 and mg = 250 and SP = '---'"))
        Assert.NotEqual(0, drugs.drugID)
        ' Typing an unknown name empties the fields. Typing the saved name in lower case reloads
        ' them, so the lookup ignores case.
        drugs.cmbDrug.Text = "Other"
        Assert.Equal("", drugs.txtMoA.Text)
        drugs.cmbDrug.Text = "paracetamol"
        Assert.Equal("Blocks COX", drugs.txtMoA.Text)
        Assert.Equal("250", drugs.txtMg.Text)
    End Sub

    <Fact>
    Public Sub SaveIsRefusedForEachMissingFieldThenSaved()
        NewDatabase()
        Dim drugs As frmDrugs = OpenDrugs()
        ' The refusals come one per click, in the order the fields are filled below. No row is
        ' stored until the dose is also given.
        Assert.Equal({"Please fill Drug Name..."}, Answering(AddressOf drugs.btnSaveDrug.PerformClick))
        drugs.cmbDrug.Text = "Ibuprofen"
        Assert.Equal({"Please Fill mg information."}, Answering(AddressOf drugs.btnSaveDrug.PerformClick))
        drugs.txtMg.Text = "400"
        drugs.cmbFood.Text = ""
        Assert.Equal({"Please fill Food Category..."}, Answering(AddressOf drugs.btnSaveDrug.PerformClick))
        drugs.cmbFood.Text = "After Food"
        drugs.cmbFrequency.Text = ""
        Assert.Equal({"Please fill Frequency..."}, Answering(AddressOf drugs.btnSaveDrug.PerformClick))
        drugs.cmbFrequency.Text = "1-0-1"
        Assert.Equal({"Please fill Dose For e.g. 7-8 mg"}, Answering(AddressOf drugs.btnSaveDrug.PerformClick))
        Assert.Empty(Rows("Select DrugName from DrugList"))
        drugs.txtDose.Text = "10"
        Assert.Equal({"Successfully Added."}, Answering(AddressOf drugs.btnSaveDrug.PerformClick))
        Assert.Equal({"Ibuprofen"}, Rows("Select DrugName from DrugList"))
        ' A second save of the same name updates the row instead of adding one.
        drugs.txtDose.Text = "12"
        ' The message is answered but not checked; only the stored dose matters here.
        Answering(AddressOf drugs.btnSaveDrug.PerformClick)
        Assert.Equal({"12"}, Rows("Select Dose from DrugList"))
    End Sub

    <Fact>
    Public Sub ContraIndicatedDiseasesAreAddedAndRemoved()
        NewDatabase()
        Dim drugs As frmDrugs = OpenDrugs()
        Fill(drugs, "Aspirin")
        Answering(AddressOf drugs.btnSaveDrug.PerformClick)
        ' Gastric Ulcer is not yet a known disease. Adding it to the drug also creates it in
        ' Diseases.
        drugs.cmbDiseases.Text = "Gastric Ulcer"
        drugs.btnAddDisease.PerformClick()
        Assert.Equal({"Gastric Ulcer"}, Rows("Select Disease from Diseases"))
        Assert.Equal({"Gastric Ulcer"}, drugs.listDisease.Items.Cast(Of String)())
        drugs.listDisease.SelectedIndex = 0
        PressKey(drugs.listDisease, Keys.Delete)
        Assert.Empty(Rows("Select Disease from DrugExceptions"))
        Assert.Empty(drugs.listDisease.Items)
    End Sub

    <Fact>
    Public Sub InteractionsShowAndGoFromEitherDrug()
        NewDatabase()
        Dim drugs As frmDrugs = OpenDrugs()
        Fill(drugs, "Warfarin")
        Answering(AddressOf drugs.btnSaveDrug.PerformClick)
        drugs.cmbDrugIA.Text = "Aspirin"
        drugs.btnAddDIA.PerformClick()
        ' The unknown partner joins the list as an incomplete drug.
        Assert.Equal({"Aspirin"}, Rows("Select DrugName from DrugList where mg = 0 and Food = 'After Food'"))
        Assert.Contains("Aspirin", drugs.cmbDrug.Items.Cast(Of String)())
        ' Aspirin's interaction list shows Warfarin although the pair was added from Warfarin's
        ' side, so the lookup searches both columns.
        drugs.cmbDrug.Text = "Aspirin"
        Assert.Equal({"Warfarin"}, drugs.listDIA.Items.Cast(Of String)())
        ' The stored pair is (Warfarin, Aspirin); deleting it from Aspirin's side removes it.
        drugs.listDIA.SelectedIndex = 0
        PressKey(drugs.listDIA, Keys.Delete)
        Assert.Empty(Rows("Select DrugName from DrugInteraction"))
        Assert.Empty(drugs.listDIA.Items)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheDrugEverywhere()
        NewDatabase()
        Dim drugs As frmDrugs = OpenDrugs()
        Fill(drugs, "Codeine")
        Answering(AddressOf drugs.btnSaveDrug.PerformClick)
        Rows("INSERT INTO DrugExceptions VALUES (?, ?)", "Codeine", "Asthma")
        ' Codeine is placed as the second drug of the pair and as a primary and an additional drug
        ' of a variety. The delete has to clear all five tables no matter which column holds the
        ' name.
        Rows("INSERT INTO DrugInteraction VALUES (?, ?)", "Morphine", "Codeine")
        Rows("INSERT INTO VarietyList (Variety, PrimaryDrug, Packaging, Type) VALUES (?, ?, ?, ?)", "Codex", "Codeine", "5ml", "Liquid")
        Rows("INSERT INTO VarietyAddnDrugs VALUES (?, ?, ?)", 7, "Codeine", 2)
        drugs.cmbDrug.Text = "Codeine"
        drugs.btnDeleteDrug.PerformClick()
        For Each table As String In {"DrugList", "DrugExceptions", "DrugInteraction", "VarietyList", "VarietyAddnDrugs"}
            Assert.Equal({"0"}, Rows("Select count(*) from " & table))
        Next
        Assert.DoesNotContain("Codeine", drugs.cmbDrug.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub TheFixButtonCountsAndLoadsIncompleteDrugs()
        NewDatabase()
        ' The two drugs added here are what the button counts, giving the (2) in its text.
        AddNewDrug("Amoxicillin")
        AddNewDrug("Cefixime")
        Dim drugs As frmDrugs = OpenDrugs()
        Assert.True(drugs.btnIncompleteDrug.Visible)
        Assert.Equal("&Fix (2) Incomplete Drugs", drugs.btnIncompleteDrug.Text)
        ' The click loads one incomplete drug into cmbDrug. Filling and saving it under that same
        ' name completes it, and the count drops to 1.
        drugs.btnIncompleteDrug.PerformClick()
        Fill(drugs, drugs.cmbDrug.Text)
        Answering(AddressOf drugs.btnSaveDrug.PerformClick)
        Assert.Equal("&Fix (1) Incomplete Drugs", drugs.btnIncompleteDrug.Text)
    End Sub

    <Fact>
    Public Sub DoseAndMgTakeDigitsOnly()
        NewDatabase()
        Dim drugs As frmDrugs = OpenDrugs()
        For Each box As TextBox In {drugs.txtDose, drugs.txtMg}
            ' PressChar returns Handled: a digit passes (False), a letter is refused (True), and
            ' character 8, backspace, passes so the box can still be edited.
            Assert.Equal({False, True, False}, {"7"c, "a"c, ChrW(8)}.Select(Function(c) PressChar(box, c)))
        Next
    End Sub
End Class
