''' <summary>
''' Modal dialog that either changes the application password or, on first run, creates one. Ini and
''' IniFirstTime clear the text boxes, set the FirstTime flag and show the form modally. OK, or
''' Enter in the retype box, runs Aceptar, which validates the input, stores the new password and
''' keeps the to-do text. Cancel returns to frmConfig, or ends the program during first-run setup.
''' </summary>
Public Class frmSetPass

    ''' <summary>
    ''' True only when the form is opened through IniFirstTime; it decides whether Cancel ends the
    ''' program and whether Aceptar saves the config or returns to frmConfig.
    ''' </summary>
    Private FirstTime As Boolean

    'Set language
    Private Sub SetLanguage()

        ' Without a loaded language file the designer captions stay as they are; the second
        ' argument of GetValue is the fallback used when a key is absent.
        If clsLanguage.IsLoaded = False Then Exit Sub

        Text = clsLanguage.GetValue("SetPasswordTitle", Text)

        lblOld.Text = clsLanguage.GetValue("OldPasswordLabel", lblOld.Text)
        lblNew.Text = clsLanguage.GetValue("NewPasswordLabel", lblNew.Text)
        lblRetype.Text = clsLanguage.GetValue("RetypePasswordLabel", lblRetype.Text)

        cmdAceptar.Text = clsLanguage.GetValue("OKButton", cmdAceptar.Text)
        cmdCancelar.Text = clsLanguage.GetValue("CancelButton", cmdCancelar.Text)

    End Sub

    Public Sub Ini(ByVal parent As Form)

        SetLanguage()

        FirstTime = False

        Me.CenterToScreen()

        txtOld.Text = ""
        txtNew1.Text = ""
        txtNew2.Text = ""

        txtOld.Visible = True
        ' The label is reset here because IniFirstTime overwrites it with a different prompt on
        ' the same reused form instance.
        lblOld.Text = clsLanguage.GetValue("OldPasswordLabel", "Old password")

        Me.ShowDialog(frmMain)

    End Sub

    Public Sub IniFirstTime()

        SetLanguage()

        FirstTime = True

        Me.StartPosition = FormStartPosition.CenterScreen

        txtOld.Text = ""
        txtNew1.Text = ""
        txtNew2.Text = ""

        ' No old password is asked for on first run, so the box is hidden and stays empty when
        ' Aceptar compares it.
        txtOld.Visible = False
        lblOld.Text = clsLanguage.GetValue("PleaseSetPasswordLabel", "Please set a password")

        Me.ShowDialog(frmWelcome)

    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click

        Me.Hide()

        ' End terminates the whole application, so cancelling first-time setup leaves no password
        ' created.
        If FirstTime = True Then
            End
        End If

        frmConfig.Show(frmMain)

    End Sub

    Private Sub Aceptar()

        If txtOld.Text <> GetRealAppPass() Then
            MessageBox.Show(clsLanguage.GetValue("OldPasswordIncorrectMessage", "Old password incorrect"))
            Exit Sub
        End If

        ' The to-do text is read before SetAppPass and written back after SavePasswords, so it is
        ' kept across the password change.
        Dim s As String = clsPass.LoadToDo()

        If txtNew1.Text <> txtNew2.Text Then
            MessageBox.Show(clsLanguage.GetValue("NewPasswordsDoesntMatchMessage", "New passwords doesn't match"))
            Exit Sub
        End If

        ' This runs after the match test, so two empty boxes report the empty-password message
        ' rather than a mismatch.
        If Len(txtNew1.Text) = 0 Then
            MessageBox.Show(clsLanguage.GetValue("NewPasswordCannotBeEmptyMessage", "New password cannot be empty"))
            Exit Sub
        End If

        SetAppPass(txtNew1.Text)
        clsPass.SavePasswords()
        clsPass.SaveToDo(s)

        If FirstTime = True Then
            ' Only the first-time path saves the config; the change path instead refreshes the
            ' list in frmMain and shows and re-enables frmConfig.
            clsPass.SaveConfig()
            MessageBox.Show(clsLanguage.GetValue("PasswordCreatedSuccessfullyMessage", "Password created successfully"))
        Else
            MessageBox.Show(clsLanguage.GetValue("PasswordChangedSuccessfullyMessage", "Password changed successfully"))
            frmMain.ActualizarLista()
            frmConfig.Show()
            frmConfig.Enabled = True
        End If

        Me.Hide()
        frmWelcome.Enabled = True

    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        Call Aceptar()
    End Sub

    Private Sub txtNew2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNew2.KeyDown
        ' Pressing Enter in the retype box submits the form the same way the OK button does.
        If e.KeyData = Keys.Enter Then
            Call Aceptar()
        End If
    End Sub
End Class
