''' <summary>
''' Checks the disease list screen against the database and the other open forms. Adding a name
''' through frmDisease writes it to Diseases and shows it in the combo boxes of frmDrugs and
''' frmPatient. Deleting the selected entry with the Delete key removes it from Diseases and
''' DrugExceptions and empties those lists again. Each test starts from NewDatabase, so the tables
''' begin empty.
''' </summary>
Public Class DiseaseTests

    <Fact>
    Public Sub DiseasesAreAddedAndRemovedAndTheOpenFormsFollow()
        NewDatabase()
        Forms.frmPatient.Show()
        ' frmDrugs is opened before the disease screen so that its cmbDiseases is loaded and can
        ' be checked to follow the add and the delete.
        Forms.frmPatient.btnDrugs.PerformClick()
        Forms.frmPatient.btnDiseases.PerformClick()
        Dim diseases As frmDisease = Forms.frmDisease
        diseases.txtDisease.Text = "Asthma"
        diseases.btnAddDisease.PerformClick()
        Assert.Equal({"Asthma"}, Rows("Select Disease from Diseases"))
        Assert.Equal({"Asthma"}, diseases.listDisease.Items.Cast(Of String)())
        Assert.Contains("Asthma", Forms.frmDrugs.cmbDiseases.Items.Cast(Of String)())
        Assert.Contains("Asthma", Forms.frmPatient.cmbFamilyHistory.Items.Cast(Of String)())
        ' An empty or already listed name adds nothing.
        diseases.txtDisease.Text = "Asthma"
        diseases.btnAddDisease.PerformClick()
        diseases.btnAddDisease.PerformClick()
        Assert.Equal({"Asthma"}, Rows("Select Disease from Diseases"))

        ' A DrugExceptions row naming the disease is put in directly, so the delete can be seen to
        ' clear that table as well as Diseases.
        Rows("INSERT INTO DrugExceptions VALUES (?, ?)", "Propranolol", "Asthma")
        diseases.listDisease.SelectedIndex = 0
        PressKey(diseases.listDisease, Keys.Delete)
        Assert.Empty(Rows("Select Disease from Diseases"))
        Assert.Empty(Rows("Select Disease from DrugExceptions"))
        Assert.Empty(diseases.listDisease.Items)
        Assert.Empty(Forms.frmDrugs.cmbDiseases.Items)
        Assert.Empty(Forms.frmPatient.cmbPastIllness.Items)
    End Sub

    <Fact>
    Public Sub TheDiseaseListShowsTheStoredDiseases()
        NewDatabase()
        AddDisease("Malaria")
        AddDisease("Anaemia")
        Forms.frmDisease.Show()
        ' Malaria is stored first but listed second, so the form orders the names alphabetically
        ' rather than in stored order.
        Assert.Equal({"Anaemia", "Malaria"}, Forms.frmDisease.listDisease.Items.Cast(Of String)())
    End Sub
End Class
