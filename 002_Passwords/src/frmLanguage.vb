' Lets the user pick a language from the files in languageFolder, listing each file name without
' its extension and preselecting the current language, or else the first entry. Picking an entry
' loads it at once through clsLanguage and relabels this dialog. OK also saves the configuration,
' while Cancel only hides the form, so the last picked language stays in effect without being
' saved.
Option Explicit On
Option Strict On

Imports System.IO
Public Class frmLanguage

    Private Sub SetLanguage()
        If clsLanguage.IsLoaded = False Then Exit Sub
        Me.Text = clsLanguage.GetValue("LanguageSelectionTitle", Me.Text)
        lblLanguageSelection.Text = clsLanguage.GetValue("LanguageSelectionLabel", "Please choose your language:")
        cmdAceptar.Text = clsLanguage.GetValue("OKButton", cmdAceptar.Text)
        cmdCancel.Text = clsLanguage.GetValue("CancelButton", cmdCancel.Text)
    End Sub

    ''' <summary>
    ''' The list must be filled before the modal dialog opens. Setting SelectedIndex there raises
    ''' the change event, which also applies the labels.
    ''' </summary>
    Public Sub Ini()
        CargaLista()
        Me.ShowDialog()
    End Sub

    Private Sub CargaLista()
        If Directory.Exists(languageFolder) = False Then
            MessageBox.Show("Directory not found: " & languageFolder)
            Exit Sub
        End If
        Dim archivos() As String = Directory.GetFiles(languageFolder)
        cmbLanguage.Items.Clear()
        For Each archivo As String In archivos
            cmbLanguage.Items.Add(Path.GetFileNameWithoutExtension(archivo))
        Next
        If cmbLanguage.Items.Count = 0 Then
            MessageBox.Show("No language files found")
            Exit Sub
        End If
        Dim i As Integer = 0
        For i = 0 To cmbLanguage.Items.Count - 1
            ' Exact, case-sensitive match against the file name without its extension, e.g. a file
            ' named English.xml matches only "English".
            If cmbLanguage.Items(i).ToString = language Then
                cmbLanguage.SelectedIndex = i
                Exit Sub
            End If
        Next
        ' No file matched the current language, so the first file listed becomes the selection.
        cmbLanguage.SelectedIndex = 0
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Hide()
    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        ' The index is -1 only when no files were listed.
        If cmbLanguage.SelectedIndex > -1 Then
            language = cmbLanguage.SelectedItem.ToString
            clsLanguage.GetInstance(language)
        End If
        clsPass.SaveConfig()
        Me.Hide()
    End Sub

    Private Sub cmbLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLanguage.SelectedIndexChanged
        language = cmbLanguage.SelectedItem.ToString
        clsLanguage.GetInstance(language)
        SetLanguage()
    End Sub
End Class
