''' <summary>
''' Maintains the disease names kept in the Diseases table. The list is filled in alphabetical order
''' on load, a typed name is handed to AddDisease, and the selected name is handed to RemoveDisease
''' when Delete is pressed.
''' </summary>
Public Class frmDisease

    Private Sub frmDisease_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        listDisease.Items.Clear()
        Dim rsTemp As New ADODB.Recordset
        ' The ORDER BY keeps the list alphabetical, because rows are added in the order they are
        ' read.
        rsTemp.Open("Select Disease from Diseases order by Disease", con, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Do While rsTemp.EOF = False
            listDisease.Items.Add(rsTemp.Fields("Disease").Value.ToString)
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
    End Sub

    ''' <summary>
    ''' An empty or already listed name adds nothing. AddDisease also updates this list and the
    ''' other open forms.
    ''' </summary>
    Private Sub btnAddDisease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDisease.Click
        ' ListBox.Items.Contains compares strings case-sensitively, so "Flu" is refused once "Flu"
        ' is listed, but "flu" still passes.
        If txtDisease.Text <> "" And Not listDisease.Items.Contains(txtDisease.Text) Then
            AddDisease(txtDisease.Text)
            txtDisease.Text = ""
        End If
        txtDisease.Focus()
    End Sub

    Private Sub listDisease_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listDisease.KeyDown
        ' SelectedIndex is -1 when nothing is selected, so Delete does nothing then.
        If e.KeyCode = Keys.Delete And listDisease.SelectedIndex > -1 Then
            RemoveDisease(listDisease.SelectedItem.ToString)
        End If
    End Sub

    Private Sub txtDisease_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisease.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves the focus to the next control in tab order and does not add the name.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
