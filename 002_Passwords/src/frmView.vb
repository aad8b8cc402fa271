''' <summary>
''' Shows one stored entry read-only in a modal dialog, with a copy button beside each field and
''' masking for the password and extra-info boxes. Abrir fills the controls from a clsPass and then
''' blocks in ShowDialog, so every other handler runs while that call is waiting. The two hide
''' checkboxes drive the masking through their CheckedChanged handlers. The detail field's button
''' either opens the text as a URL or copies it, and EsURL makes that choice both when labelling it
''' and when clicking it.
''' </summary>
Public Class frmView

    Private Sub SetLanguage()
        ' Without loaded translations every control keeps its designer text.
        If Not clsLanguage.IsLoaded Then Exit Sub

        ' The control's current text is passed as the fallback, so a missing key leaves the label
        ' unchanged.
        Me.Text = clsLanguage.GetValue("ViewTitle", Me.Text)
        Me.lblName.Text = clsLanguage.GetValue("NameLabel", Me.lblName.Text)
        Me.lblDetail.Text = clsLanguage.GetValue("DetailUrlLabel", Me.lblDetail.Text)
        Me.lblUser.Text = clsLanguage.GetValue("UserLabel", Me.lblUser.Text)
        Me.lblPassword.Text = clsLanguage.GetValue("PasswordLabel", Me.lblPassword.Text)
        Me.lblExtraInfo.Text = clsLanguage.GetValue("ExtraInfoLabel", Me.lblExtraInfo.Text)
        Me.chkHide.Text = clsLanguage.GetValue("HidePasswordCheck", Me.chkHide.Text)
        Me.chkHideExtraInfo.Text = clsLanguage.GetValue("HideExtraInfoCheck", Me.chkHideExtraInfo.Text)
        Me.cmdAceptar.Text = clsLanguage.GetValue("OKButton", Me.cmdAceptar.Text)
        Me.cmdCopyName.Text = clsLanguage.GetValue("CopyToClipboard", Me.cmdCopyName.Text)
        Me.cmdCopyDetail.Text = clsLanguage.GetValue("CopyToClipboard", Me.cmdCopyDetail.Text)
        Me.cmdCopyUser.Text = clsLanguage.GetValue("CopyToClipboard", Me.cmdCopyUser.Text)
        Me.cmdCopyPass.Text = clsLanguage.GetValue("CopyToClipboard", Me.cmdCopyPass.Text)
        Me.cmdCopyExtraInfo.Text = clsLanguage.GetValue("CopyToClipboard", Me.cmdCopyExtraInfo.Text)
        Me.cmdEdit.Text = clsLanguage.GetValue("EditButton", Me.cmdEdit.Text)
    End Sub

    ''' <summary>
    ''' Only parent's TopMost setting is used, and the dialog's owner is the default frmMain
    ''' instance rather than parent.
    ''' </summary>
    Public Sub Abrir(ByVal cPass As clsPass, parent As frmMain)
        Me.SetLanguage()
        Me.TopMost = parent.IsTopMost
        ' Masking is applied by the CheckedChanged handlers, which fire only when Checked actually
        ' changes value.
        Me.chkHide.Checked = True
        Me.chkHideExtraInfo.Checked = True
        Me.txtNombre.Text = cPass.GetNombre
        Me.txtPassword.Text = cPass.GetPassword
        Me.txtDetail.Text = cPass.GetDetail
        Me.txtUser.Text = cPass.GetUser
        Me.txtExtraInfo.Text = cPass.GetExtraInfo
        ' This overrides the label SetLanguage just set; the same EsURL test is repeated in
        ' cmdCopyDetail_Click so the label and the action agree.
        If EsURL(Me.txtDetail.Text) Then
            Me.cmdCopyDetail.Text = clsLanguage.GetValue("OpenUrlMenu", "Open URL")
        Else
            Me.cmdCopyDetail.Text = clsLanguage.GetValue("CopyToClipboard", "Copy")
        End If
        Me.ShowDialog(My.Forms.frmMain)
    End Sub

    Private Sub ShowHidePass()
        If Me.chkHide.Checked Then
            txtPassword.PasswordChar = "*"c
        Else
            ' A PasswordChar of Chr(0) turns masking off and shows the plain text.
            txtPassword.PasswordChar = Chr(0)
        End If
    End Sub

    Private Sub ShowHideExtraInfo()
        If Me.chkHideExtraInfo.Checked Then
            txtExtraInfo.PasswordChar = "*"c
        Else
            txtExtraInfo.PasswordChar = Chr(0)
        End If
    End Sub

    Private Sub chkHide_CheckedChanged(sender As Object, e As EventArgs) Handles chkHide.CheckedChanged
        ShowHidePass()
    End Sub

    Private Sub chkHideExtraInfo_CheckedChanged(sender As Object, e As EventArgs) Handles chkHideExtraInfo.CheckedChanged
        ShowHideExtraInfo()
    End Sub

    Private Sub cmdCopyName_Click(sender As Object, e As EventArgs) Handles cmdCopyName.Click
        SetClipboardText(Me.txtNombre.Text)
        ' Resetting DialogResult keeps the modal dialog open after copying.
        Me.DialogResult = Windows.Forms.DialogResult.None
    End Sub

    Private Sub cmdCopyDetail_Click(sender As Object, e As EventArgs) Handles cmdCopyDetail.Click
        If EsURL(Me.txtDetail.Text) Then
            Try
                ' The text is handed to the shell, which opens it with its default handler; any
                ' failure is swallowed, and this branch does not reset DialogResult.
                Process.Start(Me.txtDetail.Text)
            Catch ex As Exception

            End Try
        Else
            SetClipboardText(Me.txtDetail.Text)
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
    End Sub

    Private Sub cmdCopyUser_Click(sender As Object, e As EventArgs) Handles cmdCopyUser.Click
        SetClipboardText(Me.txtUser.Text)
        Me.DialogResult = Windows.Forms.DialogResult.None
    End Sub

    Private Sub cmdCopyPass_Click(sender As Object, e As EventArgs) Handles cmdCopyPass.Click
        SetClipboardText(Me.txtPassword.Text)
        Me.DialogResult = Windows.Forms.DialogResult.None
    End Sub

    Private Sub cmdCopyExtraInfo_Click(sender As Object, e As EventArgs) Handles cmdCopyExtraInfo.Click
        SetClipboardText(Me.txtExtraInfo.Text)
        Me.DialogResult = Windows.Forms.DialogResult.None
    End Sub

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        ' Hiding a modal form makes ShowDialog return, so Abrir's call finishes before Editar is
        ' called on the main form.
        Me.Hide()
        My.Forms.frmMain.Editar()
    End Sub
End Class
