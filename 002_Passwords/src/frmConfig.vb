' Edits the shared modPasswords settings for the main list's double-click action, and for closing
' the program or clearing the clipboard after a password is copied. Ini loads those values into
' the controls and shows the form modally over frmMain. OK writes them back as 0/1 values and
' calls clsPass.SaveConfig, while Cancel leaves them untouched. Both buttons hide this form and
' re-show frmMain.
#Region "Importaciones"

Imports System.Security.Cryptography

#End Region

Public Class frmConfig

#Region "Formularios"

    ''' <summary>
    ''' Does nothing until a language is loaded; after that, each caption is requested by its key
    ''' together with its current text.
    ''' </summary>
    Private Sub SetLanguage()

        If Not clsLanguage.IsLoaded Then Exit Sub

        Me.Text = clsLanguage.GetValue("ConfigurationTitle", Me.Text)

        Me.lblDoubleClickOnItemLabel.Text = clsLanguage.GetValue("DoubleClickOnItemLabel", Me.lblDoubleClickOnItemLabel.Text)

        Me.radPass.Text = clsLanguage.GetValue("CopyPasswordToClipboardRadioButton", Me.radPass.Text)
        Me.radViewDetails.Text = clsLanguage.GetValue("ViewItemDetailsRadioButton", Me.radViewDetails.Text)

        Me.chkClose.Text = clsLanguage.GetValue("CloseProgramAfterGrabbingPasswordCheck", Me.chkClose.Text)
        Me.chkClean.Text = clsLanguage.GetValue("CleanClipBoardCheck", Me.chkClean.Text)

        Me.cmdChangeLanguage.Text = clsLanguage.GetValue("ChangeLanguageButton", Me.cmdChangeLanguage.Text)
        Me.cmdChgPass.Text = clsLanguage.GetValue("ChangePasswordButton", Me.cmdChgPass.Text)
        Me.lnkSourceforge.Text = clsLanguage.GetValue("GoToSourceforgeButton", Me.lnkSourceforge.Text)

        Me.cmdAceptar.Text = clsLanguage.GetValue("OKButton", Me.cmdAceptar.Text)
        Me.cmdCancelar.Text = clsLanguage.GetValue("CancelButton", Me.cmdCancelar.Text)

    End Sub

    Public Sub Ini(ByVal parent As frmMain)

        Me.SetLanguage()

        Me.TopMost = parent.IsTopMost()

        Me.StartPosition = FormStartPosition.CenterParent

        ' Settings are stored as integers: only 1 ticks a box. A double-click value of 0 selects
        ' copy-password, and any other value selects view-details.
        Me.chkClose.Checked = IIf(modPasswords.ConfigCloseAfterGrabbingPassword = 1, True, False)

        Me.chkClean.Checked = IIf(modPasswords.ConfigCleanClipboardAfterGrabbingPassword = 1, True, False)

        If modPasswords.ConfigDoubleClickBehavior = 0 Then
            Me.radPass.Checked = True
        Else
            Me.radViewDetails.Checked = True
        End If

        ' Called directly because setting Checked on a radio button that is already checked raises
        ' no CheckedChanged, which would leave the checkboxes out of sync.
        Me.RadDetailsSeleccionado()

        Me.ShowDialog(frmMain)

    End Sub


#End Region

    Private Sub radPass_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radPass.CheckedChanged, radViewDetails.CheckedChanged
        Me.RadDetailsSeleccionado()
    End Sub

    ''' <summary>
    ''' Both checkboxes apply only to copy-password mode. Choosing view-details clears and hides
    ''' them, so OK then saves 0 for both settings.
    ''' </summary>
    Private Sub RadDetailsSeleccionado()
        If Me.radViewDetails.Checked Then
            Me.chkClose.Checked = False
            Me.chkClose.Enabled = False
            Me.chkClean.Enabled = False
            Me.chkClean.Checked = False
            Me.chkClean.Visible = False
            Me.chkClose.Visible = False

        Else
            Me.chkClose.Enabled = True
            Me.chkClean.Enabled = True

            Me.chkClean.Visible = True
            Me.chkClose.Visible = True
        End If
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click

        Me.Hide()
        frmMain.Show()
        frmMain.Enabled = True

    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click

        ' Reverses the mapping in Ini: radPass saves a behavior of 0 and radViewDetails saves 1.
        modPasswords.ConfigCloseAfterGrabbingPassword = IIf(Me.chkClose.Checked, 1, 0)
        ConfigCleanClipboardAfterGrabbingPassword = IIf(Me.chkClean.Checked, 1, 0)
        ConfigDoubleClickBehavior = IIf(Me.radPass.Checked, 0, 1)

        clsPass.SaveConfig()

        Me.Hide()
        frmMain.Show()
        frmMain.Enabled = True

    End Sub


    Private Sub lnkSourceforge_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSourceforge.LinkClicked
        System.Diagnostics.Process.Start("http://helpdesk.example/")
    End Sub

    ''' <summary>
    ''' Hides this form first, so the password dialog that receives it is the only one on screen.
    ''' </summary>
    Private Sub cmdChgPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChgPass.Click

        Me.Hide()
        frmSetPass.Ini(Me)

    End Sub


    ''' <summary>
    ''' Once the language dialog returns, this form and frmMain are recaptioned so the new language
    ''' shows at once.
    ''' </summary>
    Private Sub cmdChangeLanguage_Click(sender As Object, e As EventArgs) Handles cmdChangeLanguage.Click
        frmLanguage.Ini()
        Me.Enabled = True
        Me.SetLanguage()
        frmMain.SetLanguage()
    End Sub
End Class
