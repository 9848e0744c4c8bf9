''' <summary>
''' Checks the login screen. With no account stored, it goes straight to the patient screen. With an
''' account, it admits only the matching user name and password and sets the access level and name
''' that the rest of the program reads.
''' </summary>
Public Class LoginTests

    <Fact>
    Public Sub WithNoAccountThePatientScreenOpensWithoutLogin()
        NewDatabase()
        ' The login form opens the database and reads the settings itself.
        con = New ADODB.Connection
        ' docName is cleared so the later check proves that the login read it from the settings
        ' itself.
        docName = Nothing
        Dim login As frmLogin = Forms.frmLogin
        Assert.Empty(Answering(Sub()
                                   login.Show()
                                   ' DoEvents lets the form's load run, which here opens the
                                   ' patient screen and hides the login without any message.
                                   Application.DoEvents()
                               End Sub))
        Assert.Equal("Dr. XYZ", docName)
        Assert.True(Forms.frmPatient.Visible)
        Assert.False(login.Visible)
    End Sub

    <Fact>
    Public Sub OnlyTheRightPairLogsIn()
        NewDatabase()
        Rows("INSERT INTO ptacc VALUES (?, ?, ?, ?)", "doc", "secret", "admin", "Dr. Who")
        Dim login As frmLogin = Forms.frmLogin
        login.Show()
        Application.DoEvents()
        Assert.Equal({"Please fill User Name..."}, Answering(AddressOf login.btnLogin.PerformClick))
        login.txtUserName.Text = "doc"
        login.txtPassword.Text = "wrong"
        Assert.Equal({"Wrong User Name or Password."}, Answering(AddressOf login.btnLogin.PerformClick))
        ' A wrong pair clears the password box and keeps the patient screen closed.
        Assert.Equal("", login.txtPassword.Text)
        Assert.False(Forms.frmPatient.Visible)
        login.txtPassword.Text = "secret"
        login.btnLogin.PerformClick()
        Assert.Equal("admin", pubAccess)
        Assert.Equal("Dr. Who", nameko)
        Assert.True(Forms.frmPatient.Visible)
    End Sub
End Class
