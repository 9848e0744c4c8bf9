''' <summary>
''' A Windows form for editing drug records held in an ADODB database through the shared connection
''' con. Choosing or typing a name in cmbDrug looks up the matching DrugList row and fills the
''' detail fields. It then calls ListExceptions to fill the disease-exception and interaction lists
''' for that name. Saving inserts a new row or updates the existing one, while the add buttons and
''' the Delete key write and remove DrugExceptions and DrugInteraction rows and then re-list them.
''' drugID records whether a row is loaded. The long text boxes grow when they gain focus and shrink
''' when they lose it.
''' </summary>
Public Class frmDrugs

    ''' <summary>
    ''' ID of the DrugList row now shown, or 0 when the typed name has no row. btnDeleteDrug does
    ''' nothing while it is 0.
    ''' </summary>
    Public drugID As Integer
    ''' <summary>
    ''' Name of one incomplete drug, set by RefreshIncompleteDrugs. btnIncompleteDrug copies it into
    ''' cmbDrug to open that drug.
    ''' </summary>
    Public incomplete_drug_str As String

    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a quoted SQL literal. For example,
    ''' Children's becomes Children''s. Every query below that embeds user text passes it through
    ''' here first.
    ''' </summary>
    Private Function SqlEscape(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Fills both drug pickers with the same names, so the interaction partner list offers exactly
    ''' the drugs in DrugList. Clearing first keeps repeated calls from adding duplicates.
    ''' </summary>
    Public Sub LoadDrugs()
        cmbDrug.Items.Clear()
        cmbDrugIA.Items.Clear()
        Dim rsTemp As ADODB.Recordset
        rsTemp = New ADODB.Recordset
        ' DISTINCT means a name stored on several rows appears only once in each picker.
        rsTemp.Open("Select distinct DrugName from DrugList", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Do While rsTemp.EOF = False
            cmbDrug.Items.Add(rsTemp.Fields("DrugName").Value.ToString)
            cmbDrugIA.Items.Add(rsTemp.Fields("DrugName").Value.ToString)
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
    End Sub

    Private Sub frmDrugs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts with no row loaded. Selecting the first drug below sets drugID again if that name
        ' has a row.
        drugID = 0
        LoadDrugs()

        Call FillCombo("Disease", "Diseases", cmbDiseases, True)
        Call FillCombo("Food", "DrugList", cmbFood, False)
        ' Each preset frequency is added only if missing, so the combo never gets a second copy of
        ' a preset.
        If cmbFrequency.Items.Contains("0-0-1") = False Then
            cmbFrequency.Items.Add("0-0-1")
        End If
        If cmbFrequency.Items.Contains("0-1-0") = False Then
            cmbFrequency.Items.Add("0-1-0")
        End If
        If cmbFrequency.Items.Contains("1-0-0") = False Then
            cmbFrequency.Items.Add("1-0-0")
        End If
        If cmbFrequency.Items.Contains("1-0-1") = False Then
            cmbFrequency.Items.Add("1-0-1")
        End If
        If cmbFrequency.Items.Contains("1-1-1") = False Then
            cmbFrequency.Items.Add("1-1-1")
        End If
        ' Must run before the first drug is selected so the Fix button's visibility and text are
        ' already set.
        RefreshIncompleteDrugs()
        cmbDrug.Focus()

        ' Setting SelectedIndex raises SelectedIndexChanged, which loads the first drug's fields
        ' and lists.
        If cmbDrug.Items.Count > 0 Then cmbDrug.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' A drug counts as incomplete when its mg or Dose value is 0. The button shows how many there
    ''' are and remembers one name to jump to.
    ''' </summary>
    Public Sub RefreshIncompleteDrugs()
        Dim rsTemp As ADODB.Recordset
        rsTemp = New ADODB.Recordset
        ' The ORDER BY uses rnd(id), so which incomplete drug comes first does not follow name
        ' order.
        rsTemp.Open("Select DrugName from DrugList where mg=0 or Dose=0 order by rnd(id)", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' A keyset cursor gives a real RecordCount, which this test and the button caption depend
        ' on.
        If rsTemp.RecordCount > 0 Then
            btnIncompleteDrug.Visible = True
            ' The ampersand makes F the Alt access key. With three incomplete rows the caption
            ' reads "Fix (3) Incomplete Drugs".
            btnIncompleteDrug.Text = "&Fix (" + rsTemp.RecordCount.ToString + ") Incomplete Drugs"
            ' Only the first row's name is kept. When the count drops to zero the old name is left
            ' in place, but the button is hidden.
            incomplete_drug_str = rsTemp.Fields("DrugName").Value.ToString
        Else
            btnIncompleteDrug.Visible = False
        End If
        rsTemp.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds both lists for the name in cmbDrug.Text. It is called after every lookup, add and
    ''' delete so the lists match the tables.
    ''' </summary>
    Public Sub ListExceptions()
        listDisease.Items.Clear()
        Dim rsTemp As ADODB.Recordset
        rsTemp = New ADODB.Recordset
        ' The name has no wildcards, so LIKE here matches the name itself.
        rsTemp.Open("Select Disease from DrugExceptions where DrugName like '" + SqlEscape(cmbDrug.Text) + "' order by Disease", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Do While rsTemp.EOF = False
            listDisease.Items.Add(rsTemp.Fields("Disease").Value.ToString)
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()

        ' The same Recordset object is reopened for the second query after Close.
        listDIA.Items.Clear()
        ' Each interaction is one row holding two names, and either one may be the current drug.
        ' The query therefore matches the name in either column.
        rsTemp.Open("Select * from DrugInteraction where DrugName like '" + SqlEscape(cmbDrug.Text) + "' or DIA like '" + SqlEscape(cmbDrug.Text) + "'", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Do While rsTemp.EOF = False
            ' Shows the other member of each pair. For a row (A, B) while A is selected, B is
            ' added from DIA and A is skipped.
            If rsTemp.Fields("DIA").Value.ToString <> cmbDrug.Text Then
                listDIA.Items.Add(rsTemp.Fields("DIA").Value.ToString)
            End If
            If rsTemp.Fields("DrugName").Value.ToString <> cmbDrug.Text Then
                listDIA.Items.Add(rsTemp.Fields("DrugName").Value.ToString)
            End If
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
    End Sub

    ''' <summary>
    ''' Enter is turned into a Tab keystroke so the user moves to the next control. The other
    ''' KeyDown handlers on this form do the same.
    ''' </summary>
    Private Sub cmbDrug_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDrug.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Looks up the typed or chosen name and shows its stored values. If no row matches, it clears
    ''' the fields so a new drug can be entered under that name.
    ''' </summary>
    Private Sub cmbDrug_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDrug.SelectedIndexChanged
        ' An empty name leaves the current fields and lists untouched.
        If cmbDrug.Text = "" Then Exit Sub
        Dim rsTemp As ADODB.Recordset
        rsTemp = New ADODB.Recordset
        rsTemp.Open("Select * from DrugList where DrugName like '" + SqlEscape(cmbDrug.Text) + "'", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rsTemp.RecordCount > 0 Then
            txtDose.Text = rsTemp.Fields("Dose").Value.ToString
            txtSideEffects.Text = rsTemp.Fields("Allergies").Value.ToString
            txtPK.Text = rsTemp.Fields("PK").Value.ToString
            txtMoA.Text = rsTemp.Fields("MoA").Value.ToString
            txtSP.Text = rsTemp.Fields("SP").Value.ToString
            txtTI.Text = rsTemp.Fields("TI").Value.ToString
            txtMg.Text = rsTemp.Fields("mg").Value.ToString
            cmbUnit.Text = rsTemp.Fields("unit").Value.ToString
            cmbFood.Text = rsTemp.Fields("Food").Value.ToString
            cmbFrequency.Text = rsTemp.Fields("Frequency").Value.ToString
            ' Keeps the row's ID so Delete knows a stored drug is loaded.
            drugID = rsTemp.Fields("ID").Value
        Else
            drugID = 0
            listDisease.Items.Clear()
            listDIA.Items.Clear()
            txtDose.Text = ""
            txtSideEffects.Text = ""
            txtPK.Text = ""
            txtMoA.Text = ""
            txtSP.Text = ""
            txtTI.Text = ""
            txtMg.Text = ""
            cmbUnit.Text = ""

            ' Resetting by index needs cmbFood and cmbFrequency to hold at least one item. After
            ' Load, cmbFrequency holds the five presets.
            cmbFood.SelectedIndex = 0
            cmbFrequency.SelectedIndex = 0
        End If
        rsTemp.Close()
        ' Runs in both branches. For an unknown name, any exception or interaction rows already
        ' stored under that name still appear.
        Call ListExceptions()
    End Sub

    ''' <summary>
    ''' Re-runs the lookup on every text change, so typing a full name loads it without picking it
    ''' from the list. Each change costs three queries: one here and two in ListExceptions.
    ''' </summary>
    Private Sub cmbDrug_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDrug.TextChanged
        cmbDrug_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub btnAddDisease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDisease.Click
        ' An exception needs both a disease and a current drug. Otherwise focus goes back to the
        ' disease box.
        If cmbDiseases.Text = "" Or cmbDrug.Text = "" Then
            cmbDiseases.Focus()
            Exit Sub
        End If
        ' Duplicates are checked against listDisease, which ListExceptions filled for the current
        ' drug.
        If Not listDisease.Items.Contains(cmbDiseases.Text) Then
            con.Execute("INSERT INTO DrugExceptions values ('" + SqlEscape(cmbDrug.Text) + "','" + SqlEscape(cmbDiseases.Text) + "')")
        End If
        ' A disease typed in that is not yet known is also added to the combo and the Diseases
        ' table.
        If Not cmbDiseases.Items.Contains(cmbDiseases.Text) Then
            cmbDiseases.Items.Add(cmbDiseases.Text)
            con.Execute("INSERT INTO Diseases values ('" + SqlEscape(cmbDiseases.Text) + "')")
            ' Updates frmDisease's list only if its window exists, so this call does not create
            ' that form.
            If frmDisease.IsHandleCreated Then frmDisease.listDisease.Items.Add(cmbDiseases.Text)
        End If
        Call ListExceptions()
        cmbDiseases.Focus()
    End Sub

    Private Sub txtDose_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDose.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Only digits and control keys such as Backspace get through, so decimal points and minus
    ''' signs cannot be typed. Pasted text does not pass through KeyPress.
    ''' </summary>
    Private Sub txtDose_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDose.KeyPress
        If (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar)) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks required fields in order and stops at the first one missing. It then inserts a new
    ''' DrugList row or updates the matching one.
    ''' </summary>
    Private Sub btnSaveDrug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveDrug.Click
        If cmbDrug.Text = "" Then
            MsgBox("Please fill Drug Name...", MsgBoxStyle.Information)
            cmbDrug.Focus()
            Exit Sub
        End If
        If txtMg.Text = "" Then
            MsgBox("Please Fill mg information.", MsgBoxStyle.Information)
            txtMg.Focus()
            Exit Sub
        End If
        If cmbFood.Text = "" Then
            MsgBox("Please fill Food Category...", MsgBoxStyle.Information)
            cmbFood.Focus()
            Exit Sub
        End If
        If cmbFrequency.Text = "" Then
            MsgBox("Please fill Frequency...", MsgBoxStyle.Information)
            cmbFrequency.Focus()
            Exit Sub
        End If
        ' Empty optional text fields get a "---" placeholder, so they are never stored empty. The
        ' placeholders are written into the boxes before the Dose check, so an aborted save still
        ' leaves them filled.
        If txtSideEffects.Text = "" Then
            txtSideEffects.Text = "---"
        End If
        If txtPK.Text = "" Then
            txtPK.Text = "---"
        End If
        If txtMoA.Text = "" Then
            txtMoA.Text = "---"
        End If
        If txtSP.Text = "" Then
            txtSP.Text = "---"
        End If
        If txtTI.Text = "" Then
            txtTI.Text = "---"
        End If
        ' A blank unit is saved as "0".
        If cmbUnit.Text = "" Then cmbUnit.Text = "0"

        If txtDose.Text = "" Then
            MsgBox("Please fill Dose For e.g. 7-8 mg", MsgBoxStyle.Information)
            txtDose.Focus()
            Exit Sub
        End If

        Dim rsTemp As ADODB.Recordset
        rsTemp = New ADODB.Recordset
        ' If no row has this name, AddNew starts a new one. Otherwise the fields below overwrite
        ' the first matching row.
        rsTemp.Open("Select * from DrugList where DrugName like '" + SqlEscape(cmbDrug.Text) + "'", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rsTemp.RecordCount < 1 Then
            rsTemp.AddNew()
            ' New names are added to both pickers so they match LoadDrugs without a reload.
            If cmbDrug.Items.Contains(cmbDrug.Text) = False Then
                cmbDrug.Items.Add(cmbDrug.Text)
            End If
            If cmbDrugIA.Items.Contains(cmbDrug.Text) = False Then
                cmbDrugIA.Items.Add(cmbDrug.Text)
            End If
        End If
        rsTemp.Fields("DrugName").Value = cmbDrug.Text
        rsTemp.Fields("Dose").Value = txtDose.Text
        rsTemp.Fields("Allergies").Value = txtSideEffects.Text
        rsTemp.Fields("PK").Value = txtPK.Text
        rsTemp.Fields("MoA").Value = txtMoA.Text
        rsTemp.Fields("SP").Value = txtSP.Text
        rsTemp.Fields("TI").Value = txtTI.Text
        rsTemp.Fields("mg").Value = txtMg.Text
        rsTemp.Fields("unit").Value = cmbUnit.Text
        rsTemp.Fields("Food").Value = cmbFood.Text
        rsTemp.Fields("Frequency").Value = cmbFrequency.Text
        rsTemp.Update()
        ' The ID is read after Update so a newly inserted row also sets drugID. The value is
        ' converted to Integer on assignment.
        drugID = rsTemp.Fields("ID").Value.ToString
        rsTemp.Close()

        ' The same message is shown whether the row was inserted or updated.
        MsgBox("Successfully Added.", MsgBoxStyle.Information)
        If cmbFood.Items.Contains(cmbFood.Text) = False Then
            cmbFood.Items.Add(cmbFood.Text)
        End If
        If cmbFrequency.Items.Contains(cmbFrequency.Text) = False Then
            cmbFrequency.Items.Add(cmbFrequency.Text)
        End If
        cmbDrug.Focus()
        ' Saving nonzero mg and Dose can take this drug off the incomplete list, so the count is
        ' refreshed.
        RefreshIncompleteDrugs()
    End Sub

    ''' <summary>
    ''' Delete removes the selected disease exception for the current drug, then re-lists.
    ''' </summary>
    Private Sub listDisease_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listDisease.KeyDown
        If e.KeyCode = Keys.Delete Then
            If listDisease.SelectedItem <> Nothing Then
                If cmbDrug.Text = "" Then Exit Sub
                If listDisease.SelectedIndex > -1 Then
                    con.Execute("Delete from DrugExceptions where DrugName like '" + SqlEscape(cmbDrug.Text) + "' and Disease like '" + SqlEscape(listDisease.SelectedItem.ToString) + "'")
                End If
                Call ListExceptions()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rejects an empty partner, an empty current drug, and a drug paired with itself.
    ''' </summary>
    Private Sub btnAddDIA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDIA.Click
        If cmbDrugIA.Text = "" Or cmbDrugIA.Text = cmbDrug.Text Or cmbDrug.Text = "" Then
            cmbDrugIA.Focus()
            Exit Sub
        End If
        ' listDIA already shows partners from both columns, so a pair stored in either order
        ' counts as a duplicate.
        If Not listDIA.Items.Contains(cmbDrugIA.Text) Then
            con.Execute("INSERT INTO DrugInteraction values ('" + SqlEscape(cmbDrug.Text) + "','" + SqlEscape(cmbDrugIA.Text) + "')")
        End If
        ' A partner not already in cmbDrug is passed to AddNewDrug.
        If Not cmbDrug.Items.Contains(cmbDrugIA.Text) Then AddNewDrug(cmbDrugIA.Text)
        Call ListExceptions()
        cmbDrugIA.Focus()
    End Sub

    ''' <summary>
    ''' Delete removes the interaction between the current drug and the selected partner.
    ''' </summary>
    Private Sub listDIA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listDIA.KeyDown
        If e.KeyCode = Keys.Delete Then
            If listDIA.SelectedItem <> Nothing Then
                If cmbDrug.Text = "" Then Exit Sub
                If listDIA.SelectedIndex > -1 Then
                    ' The pair may be stored in either order, so both orientations are deleted.
                    con.Execute("Delete from DrugInteraction where DrugName like '" + SqlEscape(cmbDrug.Text) + "' and DIA like '" + SqlEscape(listDIA.SelectedItem.ToString) + "'")
                    con.Execute("Delete from DrugInteraction where DrugName like '" + SqlEscape(listDIA.SelectedItem.ToString) + "' and DIA like '" + SqlEscape(cmbDrug.Text) + "'")
                End If
                Call ListExceptions()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only when a stored row is loaded. It removes the drug by name, clears the fields and
    ''' lists, then moves to the first remaining drug.
    ''' </summary>
    Private Sub btnDeleteDrug_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteDrug.Click
        If drugID = 0 Then Exit Sub
        Call RemoveDrug(cmbDrug.Text)
        drugID = 0
        txtDose.Text = ""
        txtMoA.Text = ""
        txtPK.Text = ""
        txtSideEffects.Text = ""
        txtSP.Text = ""
        txtTI.Text = ""
        txtMg.Text = ""
        ' As with the lookup, resetting by index needs each of these combos to hold at least one
        ' item.
        cmbUnit.SelectedIndex = 0
        cmbFood.SelectedIndex = 0
        cmbFrequency.SelectedIndex = 0
        listDisease.Items.Clear()
        listDIA.Items.Clear()
        If cmbDrug.Items.Count > 0 Then
            ' Selecting the first drug raises SelectedIndexChanged, which reloads its fields and
            ' sets drugID.
            cmbDrug.SelectedIndex = 0
        End If
        cmbDrug.Focus()
    End Sub

    Private Sub txtSideEffects_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSideEffects.GotFocus
        BigTextBox(txtSideEffects)
    End Sub

    Private Sub txtSideEffects_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSideEffects.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtMoA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoA.GotFocus
        BigTextBox(txtMoA)
    End Sub

    Private Sub txtMoA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMoA.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtTI_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTI.GotFocus
        BigTextBox(txtTI)
    End Sub

    Private Sub txtTI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTI.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtSP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSP.GotFocus
        BigTextBox(txtSP)
    End Sub

    Private Sub txtSP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSP.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub cmbDiseases_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDiseases.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub cmbDrugIA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDrugIA.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtPK_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPK.GotFocus
        BigTextBox(txtPK)
    End Sub

    Private Sub txtPK_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPK.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtMg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMg.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtMg_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMg.KeyPress
        If (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar)) = False Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbUnit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbUnit.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub cmbFood_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbFood.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub cmbFrequency_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbFrequency.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Setting Text raises TextChanged, which loads this drug's fields for editing.
    ''' </summary>
    Private Sub btnIncompleteDrug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncompleteDrug.Click
        cmbDrug.Text = incomplete_drug_str
    End Sub

    ''' <summary>
    ''' Enlarges a text box to 377×126 and makes it multiline for editing long text. BringToFront
    ''' lets it overlap the controls beneath it.
    ''' </summary>
    Public Sub BigTextBox(ByVal tb As TextBox)
        tb.Multiline = True
        tb.Size = New Size(377, 126)
        tb.BringToFront()
    End Sub

    ''' <summary>
    ''' Restores the 27-pixel height on LostFocus. Multiline stays on.
    ''' </summary>
    Public Sub SmallTextBox(ByVal tb As TextBox)
        tb.Size = New Size(377, 27)
    End Sub

    Private Sub txtMoA_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoA.LostFocus
        SmallTextBox(txtMoA)
    End Sub

    Private Sub txtPK_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPK.LostFocus
        SmallTextBox(txtPK)
    End Sub

    Private Sub txtTI_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTI.LostFocus
        SmallTextBox(txtTI)
    End Sub

    Private Sub txtSP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSP.LostFocus
        SmallTextBox(txtSP)
    End Sub

    Private Sub txtSideEffects_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSideEffects.LostFocus
        SmallTextBox(txtSideEffects)
    End Sub
End Class
