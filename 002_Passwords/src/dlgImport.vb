''' <summary>
''' Imports and exports the entries as CSV lines: name,password,detail,user,extra.
''' </summary>
Public Class dlgImport

    Private Sub SetLanguage()
        ' With no language loaded, the designer captions stay. Otherwise each caption is passed as
        ' its own default, so a key missing from the file also leaves that caption unchanged.
        If Not clsLanguage.IsLoaded Then Exit Sub
        Me.Text = clsLanguage.GetValue("ImportExportTitle", Me.Text)
        Me.cmdImport.Text = clsLanguage.GetValue("ImportButton", Me.cmdImport.Text)
        Me.cmdExport.Text = clsLanguage.GetValue("ExportButton", Me.cmdExport.Text)
        Me.cmdCancelar.Text = clsLanguage.GetValue("CancelButton", Me.cmdCancelar.Text)
    End Sub

    Private Sub dlgImport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetLanguage()
    End Sub

    Private Sub cmdImport_Click(sender As Object, e As EventArgs) Handles cmdImport.Click
        ' Cancelling the file dialog returns before Me.Close, so the dialog stays open and the
        ' user can still choose the other action.
        If dlgOpen.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        importCSV(dlgOpen.FileName)
        ' Closing here raises FormClosed, which brings the main window back after the import.
        Me.Close()
    End Sub

    Private Sub cmdExport_Click(sender As Object, e As EventArgs) Handles cmdExport.Click
        If dlgSave.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        exportCSV(dlgSave.FileName)
        Me.Close()
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    ' However the dialog is closed, the main window comes back.
    Private Sub dlgImport_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        frmMain.Show()
        frmMain.Enabled = True
    End Sub
End Class
