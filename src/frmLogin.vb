Public Class frmLogin

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OpenDatabase()
        LoadSettings()
    End Sub

    ''' <summary>
    ''' With no account in ptacc, no login is asked and the patient screen opens at once.
    ''' </summary>
    Private Sub frmLogin_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not loginRequired() Then OpenPatientScreen()
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        If txtUserName.Text = "" Then
            MsgBox("Please fill User Name...", MsgBoxStyle.Information)
            txtUserName.Focus()
            Exit Sub
        End If
        If checkUser(txtUserName.Text, txtPassword.Text) Then
            pubUsername = txtUserName.Text
            pubPassword = txtPassword.Text
            OpenPatientScreen()
        Else
            MsgBox("Wrong User Name or Password.", MsgBoxStyle.Information)
            txtPassword.Text = ""
            txtPassword.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The program runs on while the patient screen is open, since it ends after the last form
    ''' closes.
    ''' </summary>
    Private Sub OpenPatientScreen()
        frmPatient.Show()
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
