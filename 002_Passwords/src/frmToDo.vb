''' <summary>
''' Modal editor for the to-do text held by clsPass. Ini loads the text into the box and copies the
''' parent's top-most setting. OK saves the edited text back while Cancel discards it, and both hide
''' the dialog and re-enable frmMain.
''' </summary>
Public Class frmToDo

    Private Sub SetLanguage()
        If clsLanguage.IsLoaded = False Then Exit Sub

        Text = clsLanguage.GetValue("ToDoLabel", Text)

        cmdAceptar.Text = clsLanguage.GetValue("OKButton", cmdAceptar.Text)
        cmdCancelar.Text = clsLanguage.GetValue("CancelButton", cmdCancelar.Text)
    End Sub

    Public Sub Ini(ByVal parent As frmMain)
        SetLanguage()

        Me.TopMost = parent.IsTopMost()

        txt.Text = clsPass.LoadToDo()

        Me.ShowDialog(frmMain)
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        Me.Hide()
        frmMain.Show()
        frmMain.Enabled = True
    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        clsPass.SaveToDo(txt.Text)

        Me.Hide()
        frmMain.Show()
        frmMain.Enabled = True
    End Sub

    Private Sub txt_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles txt.LinkClicked
        Try
            ' Clicked links are opened by the shell, and any failure to launch is ignored so the
            ' editor stays open.
            System.Diagnostics.Process.Start(e.LinkText)
        Catch ex As Exception

        End Try
    End Sub
End Class
