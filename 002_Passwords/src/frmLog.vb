' Shows login-attempt text supplied by the caller in a modal dialog owned by frmMain. Pressing OK
' deletes the log file.
Option Explicit On
Option Strict On

Imports System.IO
Public Class frmLog

    Private Sub SetLanguage()
        If clsLanguage.IsLoaded = False Then Exit Sub
        Me.Text = clsLanguage.GetValue("LoginAttemptsTitle", Me.Text)
        lblAttemptsMade.Text = clsLanguage.GetValue("AttemptsMadeLabel", lblAttemptsMade.Text)
        lblAttemptsDelete.Text = clsLanguage.GetValue("AttemptsDeleteLabel", lblAttemptsDelete.Text)
        cmdAceptar.Text = clsLanguage.GetValue("OKButton", cmdAceptar.Text)
    End Sub

    Public Sub Ini(ByVal log As String)
        SetLanguage()
        txtLog.Text = log
        Me.ShowDialog(frmMain)
    End Sub


    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        ' The text already shown stays in the box, but the file itself is cleared once
        ' acknowledged.
        If File.Exists(logFile) Then My.Computer.FileSystem.DeleteFile(logFile)
        Me.Hide()
    End Sub
End Class
