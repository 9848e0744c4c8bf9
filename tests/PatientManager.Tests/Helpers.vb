Imports System.Reflection

''' <summary>
''' Puts the program on a new database of the test's own and answers its message boxes.
''' </summary>
Friend Module Helpers

    ''' <summary>
    ''' The program's own form instances, the ones its code opens and updates.
    ''' </summary>
    Friend ReadOnly Property Forms As Patient_Manager.My.MyProject.MyForms
        Get
            Return Patient_Manager.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Closes what a test before left open, points dbPath at a new file and opens it with the
    ''' program's own start routine and settings.
    ''' </summary>
    Friend Sub NewDatabase()
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        ' The test host is the running program here, so the files that ship beside the program
        ' are put beside it.
        For Each file As String In {"schema.sql", "rptPrescription.rpt", "rptHPrescription.rpt", "rptInfo.rpt"}
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, file), IO.Path.Combine(Application.StartupPath, file), True)
        Next
        pID = 0
        isNewPatient = False
        dbPath = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"), "Patient Manager.mdb")
        con = New ADODB.Connection
        OpenDatabase()
        LoadSettings()
    End Sub

    ''' <summary>
    ''' Runs SQL with ? placeholders and gives the first column of every row.
    ''' </summary>
    Friend Function Rows(ByVal sql As String, ByVal ParamArray values() As Object) As List(Of String)
        Dim cmd As New ADODB.Command With {.ActiveConnection = con, .CommandText = sql}
        Dim rs As ADODB.Recordset = cmd.Execute(, values)
        Dim result As New List(Of String)
        Do While Not rs.EOF
            result.Add(Convert.ToString(rs.Fields(sql.Split(" "c)(1).Trim(","c)).Value))
            rs.MoveNext()
        Loop
        Return result
    End Function

    ''' <summary>
    ''' Runs action, closing each message box it opens with answer, and gives the messages shown.
    ''' </summary>
    Friend Function Answering(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim messages As New List(Of String)
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick,
            Sub()
                For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If form.GetType().Name = "MessageBoxForm" AndAlso form.Visible Then
                        messages.Add(CStr(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)))
                        form.DialogResult = answer
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return messages
    End Function

    ''' <summary>
    ''' Raises the control's KeyDown for key as a key press would.
    ''' </summary>
    Friend Sub PressKey(ByVal control As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {New KeyEventArgs(key)})
    End Sub

    ''' <summary>
    ''' Raises the control's KeyPress for c and tells whether the control refused it.
    ''' </summary>
    Friend Function PressChar(ByVal control As Control, ByVal c As Char) As Boolean
        Dim e As New KeyPressEventArgs(c)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {e})
        Return e.Handled
    End Function
End Module
