''' <summary>
''' On load, this form reads the configuration, loads the language strings, and checks whether the
''' password data file exists to choose between first run and unlock. On first run it stays hidden
''' while language selection and initial password setup run. Otherwise the user types the master
''' password, and Accept stores it, loads the passwords, shows any logged attempts, then opens the
''' main window.
''' </summary>
Public Class frmWelcome


    Private Sub SetLanguage()
        ' When no language is loaded, the designer text stays; otherwise the current text is the
        ' fallback if a key is missing.
        If Not clsLanguage.IsLoaded Then Exit Sub
        Me.lblPass.Text = clsLanguage.GetValue("WelcomePasswordLabel", Me.lblPass.Text)
        Me.cmdAceptar.Text = clsLanguage.GetValue("OKButton", Me.cmdAceptar.Text)
    End Sub

    Private Sub frmWelcome_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        clsPass.LoadConfig()
        clsLanguage.GetInstance(Passwords.language)
        SetLanguage()

        Dim firstTime As Boolean = True

        If System.IO.File.Exists(Passwords.passdat) Then
            firstTime = False
        End If

        If firstTime Then
            Me.Hide()
            frmLanguage.Ini()
            frmSetPass.IniFirstTime()
            SetLanguage()
        Else
            Me.Show()
            txtPass.Focus()
        End If

    End Sub



    Private Sub Accept()
        ' An empty password ends the whole program through End rather than returning to the form.
        If Len(txtPass.Text) = 0 Then
            MessageBox.Show("Error!")
            End
        End If

        CheckForLineBreak(txtPass.Text)
        SetAppPass(txtPass.Text)
        Me.Hide()
        clsPass.LoadPasswords()
        ' A non-empty result means the attempt log held text, which is shown before the main
        ' window opens.
        Dim attemptPass As String = ReadLogAttempt()
        If Len(attemptPass) > 0 Then
            frmLog.Ini(attemptPass)
        End If
        frmMain.Ini()
    End Sub

    Private Sub cmdAceptar_Click(sender As System.Object, e As System.EventArgs) Handles cmdAceptar.Click
        Accept()
    End Sub

    Private Sub txtPass_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPass.KeyPress
        ' Chr(13) is the Enter key, so pressing Enter in the box does the same as the OK button.
        If e.KeyChar = Chr(13) Then
            Accept()
        End If
    End Sub
End Class
