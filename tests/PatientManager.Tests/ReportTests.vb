''' <summary>
''' Checks the three printed layouts by the text the report viewer shows. PrintDiagnosis,
''' PrintHDiagnosis and PrintPatientInfo each take a patient ID, load their layout file from beside
''' the program, fill it and show it in frmReport. NewPatient inserts one patient straight into the
''' tables with two complaints, a sign, two dated measurement rows and two prescription lines, so
''' each expected line can be traced back to an inserted value.
''' </summary>
Public Class ReportTests

    ''' <summary>
    ''' A patient with entries, two visits' measurements and three prescription lines.
    ''' </summary>
    Private Function NewPatient() As Integer
        NewDatabase()
        Rows("INSERT INTO ptInfo (PName, address, birthday, Age, Gender, Status, Religion, ForDays, Diag_Internal) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)", "Sita Devi", "12 Main Road", New Date(1980, 5, 1), 46, "Female", "Married", "Hindu", "5", "Viral fever")
        Rows("INSERT INTO ptComplains VALUES (?, ?)", 1, "Fever")
        Rows("INSERT INTO ptComplains VALUES (?, ?)", 1, "Headache")
        Rows("INSERT INTO ptSigns VALUES (?, ?)", 1, "Pallor")
        Rows("INSERT INTO ptDiag VALUES (?, ?, ?, ?, ?, ?, ?)", 1, New Date(2026, 1, 5), "60", "130/90", "99", "80", "18")
        ' The later visit holds "---" in three fields; only its filled measurements may be
        ' printed.
        Rows("INSERT INTO ptDiag VALUES (?, ?, ?, ?, ?, ?, ?)", 1, New Date(2026, 3, 9), "58", "---", "101", "---", "---")
        Rows("INSERT INTO ptPrescription VALUES (?, ?, ?, ?, ?)", 1, "Crocin", "10", "1-0-1", "After Food")
        ' This prescription line has "---" dose and food. The plain layout prints the marker,
        ' while the letterhead layout drops those parts.
        Rows("INSERT INTO ptPrescription VALUES (?, ?, ?, ?, ?)", 1, "Benadryl", "---", "0-0-1", "---")
        Return 1
    End Function

    Private Function Shown() As String
        Return Forms.frmReport.report1.Text
    End Function

    <Fact>
    Public Sub ThePrescriptionShowsThePatientsEntries()
        PrintDiagnosis(NewPatient())
        Assert.True(Forms.frmReport.Visible)
        Dim text As String = Shown()
        Assert.Contains("Dr. XYZ", text)
        Assert.Contains("Sita Devi", text)
        ' The expected line matches the first letters of the stored religion and gender followed
        ' by the stored age.
        Assert.Contains("H F 46 yrs", text)
        Assert.Contains("Fever" & vbCrLf & "Headache", text)
        Assert.Contains("Pallor", text)
        Assert.Contains("Viral fever", text)
        ' Read in descending order and put each line before the last, the lines print ascending.
        Assert.Contains("Benadryl - ---ml - 0-0-1" & vbCrLf & "Crocin - 10ml - 1-0-1" & vbCrLf & vbCrLf & "For Days: 5", text)
        ' Only the latest date's measurements, without the "---" ones.
        Assert.Contains("On Date: 09-Mar-2026" & vbCrLf & "Wt: 58, T: 101, ", text)
        ' The earlier visit's blood pressure must not reach the page.
        Assert.DoesNotContain("130/90", text)
    End Sub

    <Fact>
    Public Sub TheLetterheadPrescriptionLeavesOutPlaceholders()
        PrintHDiagnosis(NewPatient())
        Dim text As String = Shown()
        Assert.Contains("Dr. XYZ", text)
        Assert.Contains("MBBS, General Physician", text)
        ' The letterhead lines come from the settings loaded by NewDatabase, not from the patient
        ' rows. Reg No. shows patient ID 1.
        Assert.Contains("O: 0141-2345678 M: 1234567890" & vbCrLf & "abc@xyz.com", text)
        Assert.Contains("Reg No.: 1", text)
        Assert.Contains("46 yrs H F", text)
        Assert.Contains("C/o: Fever", text)
        ' With no past illness stored, the history line reads NIL.
        Assert.Contains("P/H: NIL", text)
        Assert.Contains("Wt: 58 kgs", text)
        ' The latest visit's BP is "---", so the line is left out together with its label.
        Assert.DoesNotContain("BP:", text)
        Assert.Contains("Crocin" & vbCrLf & "   10 - 1-0-1 - After Food", text)
        Assert.Contains("Benadryl" & vbCrLf & "   0-0-1" & vbCrLf & vbCrLf & "Crocin", text)
        Assert.Contains("For 5 Days", text)
    End Sub

    <Fact>
    Public Sub ThePatientSheetShowsTheDetails()
        PrintPatientInfo(NewPatient())
        Dim text As String = Shown()
        For Each value As String In {"Dr. XYZ", "Sita Devi", "12 Main Road", "Female", "Married", "Hindu", "46"}
            Assert.Contains(value, text)
        Next
    End Sub

    <Fact>
    Public Sub AMissingLayoutFailsLoudly()
        Dim id As Integer = NewPatient()
        ' With the layout file gone, PrintPatientInfo throws an IOException rather than showing an
        ' empty report.
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "rptInfo.rpt"))
        Assert.ThrowsAny(Of IO.IOException)(Sub() PrintPatientInfo(id))
    End Sub

    <Fact>
    Public Sub TheTypedReportsGiveTheirItemsByPosition()
        ' Each Parameter_ property has to resolve to the parameter of the same name, and different
        ' Section properties to different sections.
        Dim prescription As rptPrescription = CType(New CachedrptPrescription().CreateReport(), rptPrescription)
        Assert.Equal("txtDiagnosis", prescription.Parameter_txtDiagnosis.Name)
        Assert.Equal("pdname", prescription.Parameter_pdname.Name)
        Dim info As rptInfo = CType(New CachedrptInfo().CreateReport(), rptInfo)
        Assert.Equal("religion", info.Parameter_religion.Name)
        Assert.Equal("gender", info.Parameter_gender.Name)
        Assert.NotSame(info.Section1, info.Section5)
    End Sub
End Class
