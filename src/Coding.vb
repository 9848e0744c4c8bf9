Imports System.Drawing.Printing
Imports System.Math
Imports System.Data
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' Module holding login checks against the ptacc table and three routines that fill Crystal Reports
''' parameters from patient tables for one patient ID, then pass each filled report to
''' LoadReportsCR.
''' </summary>
Module Coding
    Public pubUsername As String = Nothing
    Public pubPassword As String = Nothing
    ''' <summary>
    ''' Access level of the last successful checkUser call, copied as text from the accesslvl
    ''' column.
    ''' </summary>
    Public pubAccess As String = Nothing
    ''' <summary>
    ''' Full name of the user from the last successful checkUser call, copied from the fullname
    ''' column.
    ''' </summary>
    Public nameko As String = Nothing
    ''' <summary>
    ''' Shared Crystal parameter objects and report. The Print routines below declare locals with
    ''' these same names, which hide the module fields inside those routines, so filling a report
    ''' there does not change these fields.
    ''' </summary>
    Public ParamFieldefs As ParameterFieldDefinitions
    Public ParamFieldef As ParameterFieldDefinition
    Public ParamVal As New ParameterValues()
    Public ParamDiscreteVal As New ParameterDiscreteValue()
    Public Myrpt As New ReportDocument()
    Public table As DataTable
    Public Hour, Minute, Second As Integer

    ''' <summary>
    ''' Returns True when at least one ptacc row matches both username1 and password2. Single quotes
    ''' are doubled so that a value like ab'c stays a single SQL string literal. A keyset cursor is
    ''' used so that RecordCount gives the real row count; ADO reports -1 for forward-only cursors.
    ''' Any error from Open reaches the caller, because this function has no Try block.
    ''' </summary>
    Public Function UserMatch(ByVal username As String, ByVal password As String) As Boolean
        Dim rec As ADODB.Recordset
        Dim valid As Boolean = False
        rec = New ADODB.Recordset
        rec.Open("Select * FROM ptacc Where username1='" & Replace(username, "'", "''") & "' and password2='" & Replace(password, "'", "''") & "'", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rec.RecordCount > 0 Then
            valid = True
        End If
        rec.Close()
        Return valid
    End Function
    ''' <summary>
    ''' Returns True when ptacc holds any row at all. On an exception the message is shown and no
    ''' Return runs. The function then yields False, the Boolean default, and callers read that as
    ''' meaning no login is needed.
    ''' </summary>
    Public Function loginRequired() As Boolean
        'checks if there is no user entry in the login table
        'which means a login is not required
        Try
            Dim rec As ADODB.Recordset
            rec = New ADODB.Recordset
            rec.Open("Select * From ptacc", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If rec.RecordCount > 0 Then
                rec.Close()
                Return True
            Else
                rec.Close()
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Runs the same credential match as UserMatch. On success it also stores the first matching
    ''' row's accesslvl in pubAccess and its fullname in nameko. On no match, or on an error, both
    ''' globals keep their earlier values and False is returned; an error also shows a message box
    ''' first.
    ''' </summary>
    Public Function checkUser(ByVal username As String, ByVal password As String) As Boolean
        'checks if the entered details match those saved in database
        'also sets the public access variable
        Dim rec As ADODB.Recordset
        Try
            rec = New ADODB.Recordset
            rec.Open("Select * From ptacc Where username1='" & Replace(username, "'", "''") & "' and password2='" & Replace(password, "'", "''") & "'", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If rec.RecordCount > 0 Then
                pubAccess = rec.Fields.Item("accesslvl").Value.ToString()
                nameko = rec.Fields.Item("fullname").Value.ToString()
                rec.Close()
                Return True
            Else
                rec.Close()
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Returns the fullname of the matching account, or "" when nothing matches. The loop
    ''' overwrites the result for each row, so if several rows share the same credentials, the last
    ''' row read wins.
    ''' </summary>
    Function AccOwner(ByVal name As String, ByVal pass As String) As String
        Dim rec As ADODB.Recordset
        rec = New ADODB.Recordset
        AccOwner = ""
        rec.Open("Select * From ptAcc Where username1='" & Replace(name, "'", "''") & "' and password2='" & Replace(pass, "'", "''") & "'", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rec.EOF
            AccOwner = rec.Fields.Item("fullname").Value.ToString
            rec.MoveNext()
        Loop
        rec.Close()
    End Function
    ''' <summary>
    ''' Loads rptHPrescription.rpt and writes the doctor heading into its text objects. It then
    ''' builds one long history text for txtDiagnosis, sets the registration, name, age-line and
    ''' prescription parameters for patient id, and passes the report to LoadReportsCR. Every query
    ''' reuses the same Recordset, so each Open must come after the previous Close.
    ''' </summary>
    Sub PrintHDiagnosis(ByRef id As Integer)
        Dim rpt As String = Application.StartupPath() + "\rptHPrescription.rpt"
        Dim Myrpt As New ReportDocument()
        Myrpt.Load(rpt)

        Dim PrompTxt As TextObject = Myrpt.ReportDefinition.ReportObjects.Item("txtDocName")
        PrompTxt.Text = docName

        ' Address, phone and email share one text object, one value per line.
        PrompTxt = Myrpt.ReportDefinition.ReportObjects.Item("txtDocAddressPhoneEmail")
        PrompTxt.Text = address + vbCrLf + phone + vbCrLf + email

        PrompTxt = Myrpt.ReportDefinition.ReportObjects.Item("txtDocQualification")
        PrompTxt.Text = qualification

        ' Parameter set of this loaded report; the local hides the module field of the same name.
        Dim ParamFieldefs As ParameterFieldDefinitions = Myrpt.DataDefinition.ParameterFields

        Dim ssql As String = ""
        Dim rec As ADODB.Recordset
        rec = New ADODB.Recordset

        rec.Open("Select * from ptComplains where ID = " & id.ToString, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' Each section starts on a new line with its label. An empty table gives "NIL". Otherwise
        ' each entry ends with a line break plus an 8-space indent, so complaints A and B give a
        ' line "C/o: A", then 8 spaces and "B", then 8 spaces of trailing indent.
        ssql = ssql + vbCrLf + "C/o: "
        If rec.RecordCount < 1 Then
            ssql = ssql + "NIL" + vbCrLf
        End If
        Do While rec.EOF <> True
            ssql = ssql + rec.Fields.Item("Complain").Value.ToString() + vbCrLf + Space(8)
            rec.MoveNext()
        Loop
        rec.Close()
        ' Past illness, family history, signs, diseases and advised tests repeat the complaint
        ' pattern, each from its own table keyed by ID.
        rec.Open("Select * from ptPastIllness where ID = " & id.ToString, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ssql = ssql + vbCrLf + "P/H: "
        If rec.RecordCount < 1 Then
            ssql = ssql + "NIL" + vbCrLf
        End If
        Do While rec.EOF <> True
            ssql = ssql + rec.Fields.Item("PastIllness").Value.ToString() + vbCrLf + Space(8)
            rec.MoveNext()
        Loop
        rec.Close()
        rec.Open("Select * from ptAllergies where ID = " & id.ToString, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' Allergy entries are followed by a 15-space indent instead of 8.
        ssql = ssql + vbCrLf + "Allergies: "
        If rec.RecordCount < 1 Then
            ssql = ssql + "NIL" + vbCrLf
        End If
        Do While rec.EOF <> True
            ssql = ssql + rec.Fields.Item("Allergies").Value.ToString() + vbCrLf + Space(15)
            rec.MoveNext()
        Loop
        rec.Close()
        rec.Open("Select * from ptFamilyHistory where ID = " & id.ToString, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ssql = ssql + vbCrLf + "F/H: "
        If rec.RecordCount < 1 Then
            ssql = ssql + "NIL" + vbCrLf
        End If
        Do While rec.EOF <> True
            ssql = ssql + rec.Fields.Item("FamilyHistory").Value.ToString() + vbCrLf + Space(8)
            rec.MoveNext()
        Loop
        rec.Close()
        rec.Open("Select * from ptSigns where ID = " & id.ToString, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ssql = ssql + vbCrLf + "O/E: "
        If rec.RecordCount < 1 Then
            ssql = ssql + "NIL" + vbCrLf
        End If
        Do While rec.EOF <> True
            ssql = ssql + rec.Fields.Item("Sign").Value.ToString() + vbCrLf + Space(8)
            rec.MoveNext()
        Loop
        rec.Close()
        ' Only the newest ptDiag row, the first under OnDate DESC, supplies the vitals. They
        ' follow the O/E entries without a label of their own. Any value equal to "---" is
        ' skipped, so Weight 60 with BP "---" adds "Wt: 60 kgs" and no BP line.
        rec.Open("Select * from ptDiag where ID = " & id.ToString & " Order by OnDate DESC", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rec.RecordCount > 0 Then
            If rec.Fields.Item("Weight").Value.ToString <> "---" Then
                ssql = ssql + "Wt: " & rec.Fields.Item("Weight").Value.ToString() & " kgs" + vbCrLf + Space(8)
            End If
            If rec.Fields.Item("BP").Value.ToString <> "---" Then
                ssql = ssql + "BP: " & rec.Fields.Item("BP").Value.ToString() & " mm of Hg" + vbCrLf + Space(8)
            End If
            If rec.Fields.Item("T").Value.ToString <> "---" Then
                ssql = ssql + "Temp: " & rec.Fields.Item("T").Value.ToString() & " °F " + vbCrLf + Space(8)
            End If
            If rec.Fields.Item("PR").Value.ToString <> "---" Then
                ssql = ssql + "PR: " & rec.Fields.Item("PR").Value.ToString() & " BPM " + vbCrLf + Space(8)
            End If
            If rec.Fields.Item("RR").Value.ToString <> "---" Then
                ssql = ssql + "RR: " & rec.Fields.Item("RR").Value.ToString() + vbCrLf + Space(8)
            End If
        End If
        rec.Close()
        rec.Open("Select * from ptDiseases where ID = " & id.ToString, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' Disease entries are followed by a 4-space indent.
        ssql = ssql + vbCrLf + "Δ: "
        If rec.RecordCount < 1 Then
            ssql = ssql + "NIL" + vbCrLf
        End If
        Do While rec.EOF <> True
            ssql = ssql + rec.Fields.Item("Disease").Value.ToString() + vbCrLf + Space(4)
            rec.MoveNext()
        Loop
        rec.Close()

        rec.Open("Select * from ptAdvisedInvestigation where ID = " & id.ToString, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ssql = ssql + vbCrLf + "Adv: "
        If rec.RecordCount < 1 Then
            ssql = ssql + "NIL" + vbCrLf
        End If
        Do While rec.EOF <> True
            ssql = ssql + rec.Fields.Item("Tests").Value.ToString() + vbCrLf + Space(8)
            rec.MoveNext()
        Loop
        rec.Close()


        ' diagnosis
        Dim ParamFieldef As ParameterFieldDefinition = ParamFieldefs.Item("txtDiagnosis")
        Dim ParamVal As ParameterValues = ParamFieldef.CurrentValues
        Dim ParamDiscreteVal As New ParameterDiscreteValue()
        ParamDiscreteVal.Value = ssql
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        'reg number
        ParamFieldef = ParamFieldefs.Item("txtRegNo")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ' The registration parameter shows the id itself, so id 42 gives "Reg No.: 42".
        ParamDiscreteVal.Value = "Reg No.: " & id.ToString()
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        'prepare patient info
        rec.Open("Select * from ptInfo where ID = " & id.ToString, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        'patient name
        ParamFieldef = ParamFieldefs.Item("txtName")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ParamDiscreteVal.Value = rec.Fields.Item("PName").Value.ToString()
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)
        'age, religion, gender
        ssql = rec.Fields.Item("Age").Value.ToString + " yrs "
        ssql = ssql + Mid(rec.Fields.Item("Religion").Value.ToString(), 1, 1) + " "
        ssql = ssql + Mid(rec.Fields.Item("Gender").Value.ToString(), 1, 1)
        ParamFieldef = ParamFieldefs.Item("txtAgeRelSex")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ParamDiscreteVal.Value = ssql
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        'prescription days
        ssql = vbCrLf + vbCrLf + Space(30) + "For " + rec.Fields.Item("ForDays").Value.ToString + " Days"
        rec.Close()

        'Prepare Prescription
        rec.Open("Select * from ptPrescription where ID = " & id.ToString & " ORDER By Variety DESC", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Dim tmpstr As String = ""
        Do While rec.EOF <> True
            ' Each item block holds Variety on its own line, then a 3-space indent, Amount and " -
            ' " unless Amount is "---", then Dosage, then " - " and Food unless Food is "---", and
            ' finally a blank line.
            tmpstr = rec.Fields.Item("Variety").Value.ToString + vbCrLf + Space(3)
            If rec.Fields.Item("Amount").Value.ToString <> "---" Then
                tmpstr = tmpstr + rec.Fields.Item("Amount").Value.ToString + " - "
            End If
            tmpstr = tmpstr + rec.Fields.Item("Dosage").Value.ToString
            If rec.Fields.Item("Food").Value.ToString <> "---" Then
                tmpstr = tmpstr + " - " + rec.Fields.Item("Food").Value.ToString
            End If
            tmpstr = tmpstr + vbCrLf + vbCrLf
            rec.MoveNext()
            ssql = tmpstr + ssql
        Loop
        rec.Close()

        ParamFieldef = ParamFieldefs.Item("txtPrescription")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ' txtPrescription receives the item blocks followed by the days footer.
        ParamDiscreteVal.Value = ssql
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        LoadReportsCR(Myrpt)
    End Sub
    ''' <summary>
    ''' Fills rptPrescription.rpt for patient id with separate parameters for complaints, signs and
    ''' diseases. It also sets the patient line, the internal diagnosis from ptInfo, the
    ''' prescription and the newest measurements, then passes the report to LoadReportsCR. ssql is
    ''' cleared between sections so each parameter gets only its own lines.
    ''' </summary>
    Sub PrintDiagnosis(ByRef id As Integer)
        Dim rpt As String = Application.StartupPath() + "\rptPrescription.rpt"
        Dim Myrpt As New ReportDocument()
        Myrpt.Load(rpt)

        Dim ParamFieldefs As ParameterFieldDefinitions = Myrpt.DataDefinition.ParameterFields

        Dim ssql As String = ""
        Dim rec As ADODB.Recordset
        rec = New ADODB.Recordset
        ' print heading
        Dim PrompTxt As TextObject = Myrpt.ReportDefinition.ReportObjects.Item("txtDocName")
        PrompTxt.Text = docName

        PrompTxt = Myrpt.ReportDefinition.ReportObjects.Item("txtDocAddress")
        PrompTxt.Text = address

        '_________________________________________________________________________ 
        'complain
        rec.Open("Select * from ptComplains where ID = " & id.ToString, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' One line per complaint. An empty table leaves the parameter as an empty string rather
        ' than "NIL".
        Do While rec.EOF <> True
            ssql = ssql + rec.Fields.Item("Complain").Value.ToString() + vbCrLf
            rec.MoveNext()
        Loop
        Dim ParamFieldef As ParameterFieldDefinition = ParamFieldefs.Item("txtComplaints")
        Dim ParamVal As ParameterValues = ParamFieldef.CurrentValues
        Dim ParamDiscreteVal As New ParameterDiscreteValue()
        ParamDiscreteVal.Value = ssql
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)
        rec.Close()
        ssql = ""
        'signs
        rec.Open("Select * from ptSigns where ID = " & id.ToString, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Do While rec.EOF <> True
            ssql = ssql + rec.Fields.Item("Sign").Value.ToString() + vbCrLf
            rec.MoveNext()
        Loop
        ParamFieldef = ParamFieldefs.Item("txtSigns")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ParamDiscreteVal.Value = ssql
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)
        rec.Close()
        ssql = ""
        'disease
        rec.Open("Select * from ptDiseases where ID = " & id.ToString, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Do While rec.EOF <> True
            ssql = ssql + rec.Fields.Item("Disease").Value.ToString() + vbCrLf
            rec.MoveNext()
        Loop
        ParamFieldef = ParamFieldefs.Item("txtDisease")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ParamDiscreteVal.Value = ssql
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)
        rec.Close()
        '__________________________________________________________________________

        rec.Open("Select * from ptInfo where ID = " & id.ToString, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        'patient name
        ParamFieldef = ParamFieldefs.Item("txtName")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ParamDiscreteVal.Value = rec.Fields.Item("PName").Value.ToString()
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        'age, religion, gender
        ssql = Mid(rec.Fields.Item("Religion").Value.ToString(), 1, 1) + " "
        ssql = ssql + Mid(rec.Fields.Item("Gender").Value.ToString(), 1, 1) + " "
        ssql = ssql + rec.Fields.Item("Age").Value.ToString + " yrs"
        ParamFieldef = ParamFieldefs.Item("txtAgeRelSex")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ParamDiscreteVal.Value = ssql
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        'diagnosis
        ParamFieldef = ParamFieldefs.Item("txtDiagnosis")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ' The diagnosis text comes directly from the Diag_Internal column of ptInfo.
        ParamDiscreteVal.Value = rec.Fields.Item("Diag_Internal").Value.ToString()
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)
        ' Days footer for the prescription; it must be read before the ptInfo recordset is closed.
        ssql = vbCrLf + "For Days: " + rec.Fields.Item("ForDays").Value.ToString
        rec.Close()

        '---------------------------------------------------------------------------

        'Prepare Prescription
        rec.Open("Select * from ptPrescription where ID = " & id.ToString & " ORDER By Variety DESC", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' Items are put in front of the text as "Variety - Amountml - Dosage", one per line. This
        ' yields ascending Variety with the footer last, as in PrintHDiagnosis. Amount always gets
        ' the "ml" suffix here.
        Do While rec.EOF <> True
            ssql = rec.Fields.Item("Variety").Value.ToString + " - " + rec.Fields.Item("Amount").Value.ToString + "ml - " + _
            rec.Fields.Item("Dosage").Value.ToString + vbCrLf + ssql
            rec.MoveNext()
        Loop
        rec.Close()

        ParamFieldef = ParamFieldefs.Item("txtPrescription")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ParamDiscreteVal.Value = ssql
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        'measurements
        rec.Open("Select * from ptDiag where ID = " & id.ToString & " Order by OnDate DESC", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rec.RecordCount > 0 Then
            Dim tmpDate As String = rec.Fields.Item("OnDate").Value.ToString
            ' CDate parses the stored text using the current culture; the date prints as day,
            ' abbreviated month name and four-digit year.
            ssql = "On Date: " + CDate(tmpDate).ToString("dd-MMM-yyyy") + vbCrLf
            Do While rec.EOF <> True
                ' OnDate is compared as text, so rows count as the same date only if their string
                ' forms match exactly. The loop stops at the first row that differs.
                If (Not rec.Fields.Item("OnDate").Value.ToString.Equals(tmpDate)) Then
                    Exit Do
                End If
                If rec.Fields.Item("Weight").Value.ToString <> "---" Then
                    ssql = ssql + "Wt: " & rec.Fields.Item("Weight").Value.ToString() + ", "
                End If
                If rec.Fields.Item("BP").Value.ToString <> "---" Then
                    ssql = ssql + "BP: " & rec.Fields.Item("BP").Value.ToString() + ", "
                End If
                If rec.Fields.Item("T").Value.ToString <> "---" Then
                    ssql = ssql + "T: " & rec.Fields.Item("T").Value.ToString() + ", "
                End If
                If rec.Fields.Item("PR").Value.ToString <> "---" Then
                    ssql = ssql + "PR: " & rec.Fields.Item("PR").Value.ToString() + ", "
                End If
                If rec.Fields.Item("RR").Value.ToString <> "---" Then
                    ssql = ssql + "RR: " & rec.Fields.Item("RR").Value.ToString() + ", "
                End If
                rec.MoveNext()
            Loop
            ' txtMeasurements is set only when ptDiag has rows for id; otherwise this routine
            ' leaves it unset.
            ParamFieldef = ParamFieldefs.Item("txtMeasurements")
            ParamVal = ParamFieldef.CurrentValues
            ParamDiscreteVal = New ParameterDiscreteValue()
            ParamDiscreteVal.Value = ssql
            ParamVal.Add(ParamDiscreteVal)
            ParamFieldef.ApplyCurrentValues(ParamVal)
        End If
        ' Close runs whether or not any ptDiag row was found.
        rec.Close()
        LoadReportsCR(Myrpt)
    End Sub
    ''' <summary>
    ''' Loads rptInfo.rpt from the startup folder into a plain ReportDocument and writes the doctor
    ''' name and address. It copies the ptInfo columns for id into report parameters of matching
    ''' names, then passes the report to LoadReportsCR. Parameters are looked up by name, so the
    ''' parameter order stored in the report does not matter here.
    ''' </summary>
    Sub PrintPatientInfo(ByRef id As Integer)
        Dim rpt As String = Application.StartupPath() + "\rptInfo.rpt"
        Dim Myrpt As New ReportDocument()
        Myrpt.Load(rpt)

        Dim ParamFieldefs As ParameterFieldDefinitions = Myrpt.DataDefinition.ParameterFields

        Dim ssql As String = ""
        Dim rec As ADODB.Recordset
        rec = New ADODB.Recordset
        Dim PrompTxt As TextObject = Myrpt.ReportDefinition.ReportObjects.Item("txtDocName")
        PrompTxt.Text = docName

        PrompTxt = Myrpt.ReportDefinition.ReportObjects.Item("txtDocAddress")
        PrompTxt.Text = address


        ' Requires a ptInfo row for id, because every field below is read from the current row
        ' without an EOF check.
        rec.Open("Select * from ptInfo where ID = " & id.ToString, con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' The id parameter takes the ID column of the fetched row, which equals the requested id.
        Dim ParamFieldef As ParameterFieldDefinition = ParamFieldefs.Item("id")
        Dim ParamVal As ParameterValues = ParamFieldef.CurrentValues
        Dim ParamDiscreteVal As New ParameterDiscreteValue()
        ParamDiscreteVal.Value = rec.Fields.Item("ID").Value.ToString()
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        ParamFieldef = ParamFieldefs.Item("PtName")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ParamDiscreteVal.Value = rec.Fields.Item("PName").Value.ToString()
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        ParamFieldef = ParamFieldefs.Item("address")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ParamDiscreteVal.Value = rec.Fields.Item("address").Value.ToString()
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        ParamFieldef = ParamFieldefs.Item("birthday")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ' The birthday goes in as the field value's ToString text, so its format follows the
        ' current culture.
        ParamDiscreteVal.Value = rec.Fields.Item("birthday").Value.ToString()
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        ParamFieldef = ParamFieldefs.Item("age")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ParamDiscreteVal.Value = rec.Fields.Item("age").Value.ToString()
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        ParamFieldef = ParamFieldefs.Item("gender")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ParamDiscreteVal.Value = rec.Fields.Item("gender").Value.ToString()
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        ParamFieldef = ParamFieldefs.Item("status")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ParamDiscreteVal.Value = rec.Fields.Item("status").Value.ToString()
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        ParamFieldef = ParamFieldefs.Item("religion")
        ParamVal = ParamFieldef.CurrentValues
        ParamDiscreteVal = New ParameterDiscreteValue()
        ParamDiscreteVal.Value = rec.Fields.Item("religion").Value.ToString()
        ParamVal.Add(ParamDiscreteVal)
        ParamFieldef.ApplyCurrentValues(ParamVal)

        rec.Close()

        LoadReportsCR(Myrpt)
    End Sub
End Module
