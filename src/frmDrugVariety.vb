''' <summary>
''' Edits medicine varieties in the VarietyList table and the additional drugs linked to each one in
''' VarietyAddnDrugs, using ADODB recordsets over the shared connection con. Picking or typing a
''' variety name looks up its row and sets varietyID, which the save, add-drug, delete and grid
''' steps use as the key; 0 means no stored row matches the current name. Saving writes or updates
''' the variety row and keeps its ID. Adding an additional drug before any ID exists saves the
''' variety instead. After each change the incomplete-medicine query runs again to update the fix
''' button and the name it jumps to.
''' </summary>
Public Class frmDrugVariety
    ''' <summary>
    ''' ID of the VarietyList row whose name matches cmbVariety's text, or 0 when none does; it is
    ''' set by the lookup on selection or text change and by a save.
    ''' </summary>
    Public varietyID As Integer
    ''' <summary>
    ''' Name of the current record from the last incomplete-medicine query; btnIncompleteVariety
    ''' copies it into cmbVariety.
    ''' </summary>
    Public incomplete_variety_str As String

    ''' <summary>
    ''' Fills both drug lists from the same distinct DrugName values in one pass; clearing first
    ''' keeps a reload from duplicating entries.
    ''' </summary>
    Public Sub LoadDrugs()
        cmbAddnDrugs.Items.Clear()
        cmbPrimaryDrug.Items.Clear()

        Dim rs As New ADODB.Recordset
        rs.Open("Select distinct DrugName from DrugList", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        While rs.EOF = False
            cmbAddnDrugs.Items.Add(rs.Fields("DrugName").Value.ToString)
            cmbPrimaryDrug.Items.Add(rs.Fields("DrugName").Value.ToString)
            rs.MoveNext()
        End While
        rs.Close()
    End Sub

    Private Sub frmDrugVariety_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts with no variety; selecting the first entry below runs the lookup that sets the
        ' real ID.
        varietyID = 0
        LoadDrugs()
        FillCombo("Variety", "VarietyList", cmbVariety, True)
        RefreshIncompleteMedicines()

        cmbVariety.Focus()
        ' Setting SelectedIndex fires SelectedIndexChanged, which loads that variety's fields and
        ' additional-drug grid.
        If cmbVariety.Items.Count > 0 Then
            cmbVariety.SelectedIndex = 0
        End If
    End Sub

    Public Sub RefreshIncompleteMedicines()
        Dim rs As ADODB.Recordset
        rs = New ADODB.Recordset
        ' A variety counts as incomplete when its PrimaryDrug is the text '---', or when no
        ' VarietyAddnDrugs row with its ID names its primary drug as an additional drug. UNION
        ' merges the two lists and drops names that appear in both.
        rs.Open("(Select Variety from VarietyList where PrimaryDrug like '---' order by rnd(id)) UNION(Select Variety from VarietyList where Variety NOT IN (Select Variety from VarietyList,VarietyAddnDrugs where VarietyList.ID=VarietyAddnDrugs.ID and VarietyList.PrimaryDrug=VarietyAddnDrugs.AddnDrugName) order by rnd(id))", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' A count of 0 hides the fix button.
        If rs.RecordCount > 0 Then
            btnIncompleteVariety.Visible = True
            btnIncompleteVariety.Text = "&Fix (" + rs.RecordCount.ToString + ") Incomplete Medicines"
            ' Only the name on the current record is kept, so the button leads to one incomplete
            ' variety per refresh.
            incomplete_variety_str = rs.Fields("Variety").Value.ToString()
        Else
            btnIncompleteVariety.Visible = False
        End If
        rs.Close()
    End Sub


    Private Sub btnSaveVariety_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveVariety.Click
        ' Variety name and type are required; primary drug and packaging may be saved blank.
        If cmbVariety.Text = "" Then
            MsgBox("Please fill Variety Name...", MsgBoxStyle.Information)
            cmbVariety.Focus()
            Exit Sub
        ElseIf cmbType.Text = "" Then
            MsgBox("Please fill Medicine Type...", MsgBoxStyle.Information)
            cmbType.Focus()
            Exit Sub
        End If

        Dim rs As ADODB.Recordset
        rs = New ADODB.Recordset
        ' Doubling each single quote keeps a name such as Baby's Syrup inside the SQL string
        ' literal.
        rs.Open("Select * from VarietyList where Variety like '" & Replace(cmbVariety.Text, "'", "''") & "'", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' No matching row means a new variety: AddNew starts an insert, and the name joins this
        ' form's list and also the patient form's list if that form has been created. An existing
        ' row is overwritten in place.
        If rs.RecordCount < 1 Then
            rs.AddNew()
            cmbVariety.Items.Add(cmbVariety.Text)
            If frmPatient.IsHandleCreated Then
                frmPatient.cmbVariety.Items.Add(cmbVariety.Text)
            End If
        End If
        rs.Fields("Variety").Value = cmbVariety.Text
        rs.Fields("PrimaryDrug").Value = cmbPrimaryDrug.Text
        rs.Fields("Packaging").Value = cmbPackaging.Text
        rs.Fields("Type").Value = cmbType.Text
        rs.Update()
        ' The ID is read back after Update and kept for the additional-drug steps that follow.
        varietyID = CInt(rs.Fields("ID").Value)
        rs.Close()

        MsgBox("Successfully Added.", MsgBoxStyle.Information)
        cmbVariety.Focus()

        ' A primary drug that was typed rather than picked from the list is passed to AddNewDrug.
        If cmbPrimaryDrug.Items.Contains(cmbPrimaryDrug.Text) = False Then
            AddNewDrug(cmbPrimaryDrug.Text)
        End If

        RefreshIncompleteMedicines()
    End Sub

    Private Sub btnDeleteVariety_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteVariety.Click
        ' Deletion needs both a name and a looked-up ID, and the WHERE clause must match both.
        If cmbVariety.Text <> "" And Me.varietyID <> 0 Then
            con.Execute("DELETE FROM VarietyList WHERE ID=" & varietyID.ToString() & " and Variety like '" & Replace(cmbVariety.Text, "'", "''") & "'")
            If frmPatient.IsHandleCreated Then
                frmPatient.cmbVariety.Items.Remove(cmbVariety.Text)
                If frmPatient.cmbVariety.Items.Count > 0 Then frmPatient.cmbVariety.SelectedIndex = 0
            End If
            ' Removing the name and selecting index 0 reloads the fields for the first remaining
            ' variety.
            cmbVariety.Items.Remove(cmbVariety.Text)
            If cmbVariety.Items.Count > 0 Then
                cmbVariety.SelectedIndex = 0
            End If
        Else
            MsgBox("Please select a Drug Name first.", MsgBoxStyle.Information)
        End If

        cmbVariety.Focus()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub cmbVariety_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbVariety.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus to the next control, as in the other KeyDown handlers below.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub cmbVariety_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVariety.SelectedIndexChanged
        Dim rs As ADODB.Recordset
        rs = New ADODB.Recordset
        rs.Open("Select * from VarietyList where Variety like '" & Replace(cmbVariety.Text, "'", "''") & "'", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            varietyID = CInt(rs.Fields("ID").Value.ToString)
            cmbPrimaryDrug.Text = rs.Fields("PrimaryDrug").Value.ToString
            cmbType.Text = rs.Fields("Type").Value.ToString
            cmbPackaging.Text = rs.Fields("Packaging").Value.ToString()
        Else
            ' For an unknown name the dependent fields are cleared and the ID is set to 0, so a
            ' later save inserts a new row.
            varietyID = 0
            cmbPrimaryDrug.Text = ""
            cmbType.Text = ""
            cmbPackaging.SelectedIndex = 0
        End If
        rs.Close()

        RefreshAddnDrugs()
    End Sub

    Private Sub cmbVariety_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVariety.TextChanged
        ' Each keystroke runs the same lookup, so varietyID tracks the text shown.
        cmbVariety_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub btnAddAddnDrugs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAddnDrugs.Click
        If cmbAddnDrugs.Text = "" Then
            cmbAddnDrugs.Focus()
            Exit Sub
        End If

        ' A blank quantity is stored as 0.
        If txtQty.Text = "" Then
            txtQty.Text = "0"
        End If

        ' If the variety is not saved yet, the click only saves it. A second click is then needed
        ' to add the drug, once varietyID is set.
        If varietyID = 0 Then
            btnSaveVariety_Click(sender, e)
        Else
            Dim rs As ADODB.Recordset
            rs = New ADODB.Recordset
            rs.Open("Select * from VarietyAddnDrugs where ID = " & varietyID & " AND AddnDrugName like '" & Replace(cmbAddnDrugs.Text, "'", "''") & "'", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            ' There is one row per variety and drug name: for an existing pair the quantity is
            ' replaced rather than a second row added.
            If rs.RecordCount < 1 Then
                rs.AddNew()
            End If
            rs.Fields("ID").Value = varietyID
            rs.Fields("AddnDrugName").Value = cmbAddnDrugs.Text
            rs.Fields("Qty").Value = txtQty.Text
            rs.Update()
            rs.Close()

            If cmbAddnDrugs.Items.Contains(cmbAddnDrugs.Text) = False Then
                AddNewDrug(cmbAddnDrugs.Text)
            End If

            If cmbAddnDrugs.Items.Count > 0 Then
                cmbAddnDrugs.SelectedIndex = 0
            End If

            txtQty.Text = ""
            RefreshAddnDrugs()
            RefreshIncompleteMedicines()
            cmbAddnDrugs.Focus()
        End If
    End Sub

    Public Sub RefreshAddnDrugs()
        gridAddnDrugs.Rows.Clear()
        ' Without an ID there is nothing to list, but the grid has already been cleared.
        If varietyID = 0 Then
            Exit Sub
        End If

        Dim rs As ADODB.Recordset
        rs = New ADODB.Recordset
        ' Rows are listed by quantity, largest first.
        rs.Open("Select * from VarietyAddnDrugs where ID = " & varietyID & " ORDER BY Qty DESC", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        While rs.EOF = False
            gridAddnDrugs.Rows.Add({rs.Fields("AddnDrugName").Value.ToString, rs.Fields("Qty").Value.ToString})
            rs.MoveNext()
        End While
        rs.Close()
    End Sub

    Private Sub cmbType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbType.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub cmbPrimaryDrug_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPrimaryDrug.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub cmbAddnDrugs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAddnDrugs.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub gridAddnDrugs_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles gridAddnDrugs.UserDeletingRow
        Dim msg As MsgBoxResult = MsgBox("Do you want to delete this row " & vbCrLf & vbCrLf & "Drug: " & e.Row.Cells(0).Value & vbCrLf & "Qty:" & e.Row.Cells(1).Value & vbCrLf & vbCrLf, MsgBoxStyle.YesNoCancel)
        ' Both No and Cancel keep the row.
        If msg = MsgBoxResult.Yes Then
            ' The table row is found by the current varietyID and the drug name in the first cell;
            ' once the event is not cancelled, the grid removes its own row.
            con.Execute("DELETE FROM VarietyAddnDrugs WHERE ID=" & varietyID & " AND AddnDrugName like '" & Replace(CStr(e.Row.Cells(0).Value), "'", "''") & "'")
            RefreshIncompleteMedicines()
        Else
            e.Cancel = True
        End If

        cmbVariety.Focus()
    End Sub

    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        ' Only digits and control keys such as Backspace reach the box, so typed quantities stay
        ' whole non-negative numbers.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub cmbPackaging_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPackaging.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub btnIncompleteVariety_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncompleteVariety.Click
        ' Setting the text fires TextChanged, which loads that variety so its missing parts can be
        ' filled in.
        cmbVariety.Text = Me.incomplete_variety_str

    End Sub
End Class
