''' <summary>
''' Edits one password entry or creates a new one. Abrir takes the edited entry out of the shared
''' password collection and keeps its original values before showing the dialog. OK validates the
''' text boxes, adds a new entry built from them, saves and refreshes the main list. Cancel adds the
''' original values back and saves, which undoes the removal. Both buttons hide this form and
''' re-enable the main form, and the language texts are applied on each open.
''' </summary>
Public Class frmEdit

    ''' <summary>
    ''' The original values captured in Abrir are used by the duplicate check in OK and to rebuild
    ''' the entry on Cancel.
    ''' </summary>
    Dim nombreOriginal As String
    Dim passOriginal As String
    Dim userOriginal As String
    Dim detailOriginal As String
    Dim extraInfoOriginal As String
    ''' <summary>
    ''' True when Abrir got Nothing, so Cancel has nothing to put back.
    ''' </summary>
    Dim EsNuevo As Boolean

    Private Sub SetLanguage()
        ' Each GetValue call gets the control's current text as its second argument, and with no
        ' language loaded the designer texts stay.
        If Not clsLanguage.IsLoaded Then Exit Sub
        Me.Text = clsLanguage.GetValue("EditTitle", Me.Text)
        Me.lblName.Text = clsLanguage.GetValue("NameLabel", Me.lblName.Text)
        Me.lblDetail.Text = clsLanguage.GetValue("DetailUrlLabel", Me.lblDetail.Text)
        Me.lblUser.Text = clsLanguage.GetValue("UserLabel", Me.lblUser.Text)
        Me.lblPassword.Text = clsLanguage.GetValue("PasswordLabel", Me.lblPassword.Text)
        Me.lblPassword2.Text = clsLanguage.GetValue("RetypePasswordLabel", Me.lblPassword2.Text)
        Me.lblExtraInfo.Text = clsLanguage.GetValue("ExtraInfoLabel", Me.lblExtraInfo.Text)
        Me.cmdRandom.Text = clsLanguage.GetValue("RandomButton", Me.cmdRandom.Text)
        Me.chkHide.Text = clsLanguage.GetValue("HidePasswordCheck", Me.chkHide.Text)
        Me.cmdAceptar.Text = clsLanguage.GetValue("OKButton", Me.cmdAceptar.Text)
        Me.cmdCancelar.Text = clsLanguage.GetValue("CancelButton", Me.cmdCancelar.Text)
    End Sub

    Public Sub Abrir(ByVal cPass As clsPass, ByVal parent As frmMain)
        Me.SetLanguage()
        Me.TopMost = parent.IsTopMost

        Me.chkHide.Checked = True

        If Not IsNothing(cPass) Then
            ' Removing the entry keeps it from matching itself in the duplicate scan and in
            ' AgregaPassword, so Cancel or a successful OK must add an entry back.
            Passwords.clsPass.colPasswords.Remove(cPass.GetKey)
            Me.EsNuevo = False
            Me.nombreOriginal = cPass.GetNombre
            Me.passOriginal = cPass.GetPassword
            Me.detailOriginal = cPass.GetDetail
            Me.userOriginal = cPass.GetUser
            Me.extraInfoOriginal = cPass.GetExtraInfo
        Else
            Me.EsNuevo = True
            Me.nombreOriginal = ""
            Me.passOriginal = ""
            Me.detailOriginal = ""
            Me.userOriginal = ""
            Me.extraInfoOriginal = ""
        End If

        Me.txtNombre.Text = Me.nombreOriginal
        Me.txtPassword.Text = Me.passOriginal
        Me.txtPassword2.Text = Me.passOriginal
        Me.txtDetail.Text = Me.detailOriginal
        Me.txtUser.Text = Me.userOriginal
        Me.txtExtraInfo.Text = Me.extraInfoOriginal

        ' This blocks until a button handler hides the form.
        Me.ShowDialog(frmMain)

    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        Dim cContraseña As clsPass

        ' The checks run in order: matching passwords, non-empty name, then duplicate name and
        ' detail. The first failure shows a message and keeps the form open.
        If Me.txtPassword.Text <> Me.txtPassword2.Text Then
            MessageBox.Show(clsLanguage.GetValue("PasswordsDontMatch", "Passwords don't match"))
            Exit Sub
        End If
        If Len(Me.txtNombre.Text) = 0 Then
            MessageBox.Show(clsLanguage.GetValue("NameCannotBeEmtpyMessage", "Name cannot be empty"))
            Exit Sub
        End If

        cContraseña = New clsPass

        ' The scan runs only when the name changed and the detail either changed or is empty. For
        ' example, renaming "A" to "B" with detail "x" left unchanged skips it. AgregaPassword
        ' below still rejects duplicates.
        If Me.txtNombre.Text <> Me.nombreOriginal And _
            (Me.txtDetail.Text <> Me.detailOriginal Or Len(Me.txtDetail.Text) = 0) Then
            For Each cContraseña In Passwords.clsPass.colPasswords
                If cContraseña.GetNombre = Me.txtNombre.Text And _
                 cContraseña.GetDetail = Me.txtDetail.Text Then
                    MessageBox.Show(clsLanguage.GetValue("NameAndDetailAlreadyExistMessage", "Name and Detail already exist"))
                    Exit Sub
                End If
            Next
        End If

        modPasswords.CheckForLineBreak(Me.txtNombre.Text)
        modPasswords.CheckForLineBreak(Me.txtPassword.Text)
        modPasswords.CheckForLineBreak(Me.txtDetail.Text)
        modPasswords.CheckForLineBreak(Me.txtUser.Text)
        modPasswords.CheckForLineBreak(Me.txtExtraInfo.Text)

        cContraseña = New clsPass
        cContraseña.SetValues(Me.txtNombre.Text, Me.txtPassword.Text, Me.txtDetail.Text, Me.txtUser.Text, Me.txtExtraInfo.Text)

        ' On rejection nothing is saved and the form stays open, so the edited entry remains out
        ' of the collection until OK succeeds or Cancel runs.
        If modPasswords.AgregaPassword(cContraseña) = False Then
            MessageBox.Show(clsLanguage.GetValue("NameAndDetailAlreadyExistMessage", "Name and Detail already exist"))
            Exit Sub
        End If

        ' The collection is saved only after the add succeeds.
        clsPass.SavePasswords()

        My.Forms.frmMain.ActualizarLista()
        Me.Hide()
        My.Forms.frmMain.Show()
        My.Forms.frmMain.Enabled = True

    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        ' For an existing entry the original values are re-added and saved, whatever was typed.
        If Not Me.EsNuevo Then
            Dim cContraseña As New clsPass
            cContraseña.SetValues(Me.nombreOriginal, Me.passOriginal, Me.detailOriginal, Me.userOriginal, Me.extraInfoOriginal)
            modPasswords.AgregaPassword(cContraseña)
            clsPass.SavePasswords()
        End If

        Me.Hide()
        My.Forms.frmMain.Show()
        My.Forms.frmMain.Enabled = True
    End Sub

    Private Sub ShowHidePass()
        Dim c As Char

        If Me.chkHide.Checked Then
            c = "*"c
        Else
            ' Chr(0) as PasswordChar makes the text boxes show plain text.
            c = Chr(0)
        End If

        Me.txtPassword.PasswordChar = c
        Me.txtPassword2.PasswordChar = c
    End Sub

    Private Sub chkHide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHide.CheckedChanged
        Me.ShowHidePass()
    End Sub


    Private Sub cmdRandom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRandom.Click
        Dim pass As String = modPasswords.RandomPassword()
        ' Both boxes get the same value so the match check in OK passes.
        Me.txtPassword.Text = pass
        Me.txtPassword2.Text = pass
        ' The message appears only when SetClipboardText returns True.
        If modPasswords.SetClipboardText(pass) Then
            MessageBox.Show _
            ( _
                clsLanguage.GetValue _
                ( _
                    "NewRandomPasswordMessage", _
                    "New random password copied to clipboard, and it has been assigned to this item." _
                ), _
                clsLanguage.GetValue("RandomButton", "Random"), _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Information _
            )
        End If
    End Sub
End Class
