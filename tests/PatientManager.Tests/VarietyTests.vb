''' <summary>
''' Drives frmDrugVariety, opened through btnTradeNames on the patient screen. After each action it
''' checks VarietyList, VarietyAddnDrugs, DrugList and the variety combo on frmPatient. Tests that
''' need existing varieties insert them with Rows before opening the form, since the form reads the
''' stored varieties as it opens. Answering supplies the OK or the Yes/No answer for every message
''' box a click raises.
''' </summary>
Public Class VarietyTests

    Private Function OpenVarieties() As frmDrugVariety
        Forms.frmPatient.Show()
        Forms.frmPatient.btnTradeNames.PerformClick()
        Return Forms.frmDrugVariety
    End Function

    <Fact>
    Public Sub AVarietyIsSavedWithANewPrimaryDrug()
        NewDatabase()
        Dim varieties As frmDrugVariety = OpenVarieties()
        varieties.cmbVariety.Text = "Crocin"
        ' Paracetamol is not yet in DrugList; saving the variety adds it there as a drug.
        varieties.cmbPrimaryDrug.Text = "Paracetamol"
        varieties.cmbType.Text = "Tablet"
        varieties.cmbPackaging.Text = "5mg"
        Assert.Equal({"Successfully Added."}, Answering(AddressOf varieties.btnSaveVariety.PerformClick))
        Assert.Equal({"Crocin"}, Rows("Select Variety from VarietyList where PrimaryDrug = 'Paracetamol' and Type = 'Tablet' and Packaging = '5mg'"))
        Assert.Equal({"Paracetamol"}, Rows("Select DrugName from DrugList"))
        Assert.Contains("Crocin", Forms.frmPatient.cmbVariety.Items.Cast(Of String)())
        ' The save sets varietyID, the key that additional drugs are stored under.
        Assert.NotEqual(0, varieties.varietyID)
    End Sub

    <Fact>
    Public Sub SaveNeedsANameAndAType()
        NewDatabase()
        Dim varieties As frmDrugVariety = OpenVarieties()
        Assert.Equal({"Please fill Variety Name..."}, Answering(AddressOf varieties.btnSaveVariety.PerformClick))
        varieties.cmbVariety.Text = "Crocin"
        Assert.Equal({"Please fill Medicine Type..."}, Answering(AddressOf varieties.btnSaveVariety.PerformClick))
        Assert.Equal({"0"}, Rows("Select count(*) from VarietyList"))
    End Sub

    <Fact>
    Public Sub AnAdditionalDrugOfAnUnsavedVarietyIsStoredOnTheSecondClick()
        NewDatabase()
        Dim varieties As frmDrugVariety = OpenVarieties()
        varieties.cmbVariety.Text = "Combiflam"
        varieties.cmbPrimaryDrug.Text = "Ibuprofen"
        varieties.cmbType.Text = "Tablet"
        varieties.cmbAddnDrugs.Text = "Paracetamol"
        varieties.txtQty.Text = "325"
        ' On a variety not yet saved, the first click saves the variety and shows its message but
        ' stores no additional drug. The drug and quantity are typed again before the second click
        ' stores them under varietyID.
        Assert.Equal({"Successfully Added."}, Answering(AddressOf varieties.btnAddAddnDrugs.PerformClick))
        Assert.Equal({"0"}, Rows("Select count(*) from VarietyAddnDrugs"))
        varieties.cmbAddnDrugs.Text = "Paracetamol"
        varieties.txtQty.Text = "325"
        varieties.btnAddAddnDrugs.PerformClick()
        ' Qty is compared as a number, and the ? placeholder takes the saved varietyID.
        Assert.Equal({"Paracetamol"}, Rows("Select AddnDrugName from VarietyAddnDrugs where Qty = 325 and ID = ?", varieties.varietyID))
        Assert.Equal("Paracetamol", varieties.gridAddnDrugs.Rows(0).Cells(0).Value)
        ' The same drug again changes its quantity instead of adding a row.
        varieties.cmbAddnDrugs.Text = "Paracetamol"
        varieties.txtQty.Text = "500"
        varieties.btnAddAddnDrugs.PerformClick()
        Assert.Equal({"500"}, Rows("Select Qty from VarietyAddnDrugs"))
    End Sub

    <Fact>
    Public Sub DeletingAGridRowAsksFirst()
        NewDatabase()
        Rows("INSERT INTO VarietyList (Variety, PrimaryDrug, Packaging, Type) VALUES (?, ?, ?, ?)", "Combiflam", "Ibuprofen", "5mg", "Tablet")
        ' The additional drug uses ID 1, the ID that the first variety inserted into a new
        ' database is expected to get.
        Rows("INSERT INTO VarietyAddnDrugs VALUES (?, ?, ?)", 1, "Paracetamol", 325)
        Dim varieties As frmDrugVariety = OpenVarieties()
        ' Mono's grid never raises UserDeletingRow for the Delete key, so the test raises it as
        ' the grid does on Windows.
        Dim deleting As Action = Sub() GetType(DataGridView).GetMethod("OnUserDeletingRow", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(varieties.gridAddnDrugs, New Object() {New DataGridViewRowCancelEventArgs(varieties.gridAddnDrugs.Rows(0))})
        ' Each deletion asks exactly once. Answering No keeps the row, and Yes removes it.
        Assert.Single(Answering(deleting, DialogResult.No))
        Assert.Equal({"1"}, Rows("Select count(*) from VarietyAddnDrugs"))
        Assert.Single(Answering(deleting, DialogResult.Yes))
        Assert.Equal({"0"}, Rows("Select count(*) from VarietyAddnDrugs"))
    End Sub

    <Fact>
    Public Sub DeleteVarietyRemovesItAlsoFromThePatientScreen()
        NewDatabase()
        Rows("INSERT INTO VarietyList (Variety, PrimaryDrug, Packaging, Type) VALUES (?, ?, ?, ?)", "Crocin", "Paracetamol", "5mg", "Tablet")
        Dim varieties As frmDrugVariety = OpenVarieties()
        ' On opening, the form shows the only stored variety.
        Assert.Equal("Crocin", varieties.cmbVariety.Text)
        varieties.btnDeleteVariety.PerformClick()
        Assert.Equal({"0"}, Rows("Select count(*) from VarietyList"))
        ' The delete also empties the variety combo on the patient screen as well as the form's
        ' own.
        Assert.Empty(Forms.frmPatient.cmbVariety.Items)
        Assert.Empty(varieties.cmbVariety.Items)
    End Sub

    <Fact>
    Public Sub IncompleteMedicinesAreCountedOnce()
        NewDatabase()
        ' No primary drug, a primary drug missing from its own drugs, and one complete variety.
        Rows("INSERT INTO VarietyList (Variety, PrimaryDrug, Packaging, Type) VALUES (?, ?, ?, ?)", "Blank", "---", "5mg", "Tablet")
        Rows("INSERT INTO VarietyList (Variety, PrimaryDrug, Packaging, Type) VALUES (?, ?, ?, ?)", "Partial", "Ibuprofen", "5mg", "Tablet")
        Rows("INSERT INTO VarietyList (Variety, PrimaryDrug, Packaging, Type) VALUES (?, ?, ?, ?)", "Whole", "Paracetamol", "5mg", "Tablet")
        ' Partial (ID 2) has only Caffeine as an additional drug, while Whole (ID 3) lists its own
        ' primary drug.
        Rows("INSERT INTO VarietyAddnDrugs VALUES (?, ?, ?)", 2, "Caffeine", 30)
        Rows("INSERT INTO VarietyAddnDrugs VALUES (?, ?, ?)", 3, "Paracetamol", 500)
        Dim varieties As frmDrugVariety = OpenVarieties()
        ' Blank and Partial make the count 2; Whole is not counted.
        Assert.Equal("&Fix (2) Incomplete Medicines", varieties.btnIncompleteVariety.Text)
        varieties.btnIncompleteVariety.PerformClick()
        ' The click loads one of the two incomplete varieties, and either may come first.
        Assert.Contains(varieties.cmbVariety.Text, {"Blank", "Partial"})
    End Sub
End Class
