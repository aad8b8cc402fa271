' Main window that lists the shared password entries in clsPass.colPasswords, filters them by the
' search box, and runs copy, view, edit, remove and open-URL actions on the selected entry. On its
' first Load it loads configuration through clsPass.LoadConfig and restores the saved window
' position, and each move writes the position back through SaveSetting. Before a child dialog
' opens, TopMost is turned off, and the earlier value is restored when the dialog returns, so
' dialogs are not covered by this window. Double click or Enter on an entry follows
' ConfigDoubleClickBehavior: either copy the password, with optional hiding, clipboard clearing
' and program end, or open the view dialog.
Imports Kryptic
Imports System.Windows.Forms
Imports System.Diagnostics


Public Class frmMain

    ''' <summary>
    ''' Limits config loading and window placement to the first Load of this instance; later Load
    ''' events only reapply the language and the title.
    ''' </summary>
    Private FirstTime As Boolean = True

    ''' <summary>
    ''' Each caption is replaced by the translated value for its key, with the current caption
    ''' passed as the fallback; nothing changes when no language is loaded.
    ''' </summary>
    Public Sub SetLanguage()
        If clsLanguage.IsLoaded = False Then Exit Sub

        cmdAdd.Text = clsLanguage.GetValue("AddNewButton", cmdAdd.Text)
        cmdToDo.Text = clsLanguage.GetValue("ToDoButton", cmdToDo.Text)
        cmdConfig.Text = clsLanguage.GetValue("ConfigurationButton", cmdConfig.Text)
        lblSearch.Text = clsLanguage.GetValue("SearchLabel", lblSearch.Text)
        chkAlwaysOnTop.Text = clsLanguage.GetValue("OnTopCheck", chkAlwaysOnTop.Text)
        lnkCheckForUpdates.Text = clsLanguage.GetValue("CheckForUpdatesButton", lnkCheckForUpdates.Text)
        ViewToolStripMenuItem.Text = clsLanguage.GetValue("ViewMenu", ViewToolStripMenuItem.Text)
        OpenURLToolStripMenuItem.Text = clsLanguage.GetValue("OpenUrlMenu", OpenURLToolStripMenuItem.Text)
        mnuEdit.Text = clsLanguage.GetValue("EditMenu", mnuEdit.Text)
        mnuGetDetail.Text = clsLanguage.GetValue("CopyDetailToClipboardMenu", mnuGetDetail.Text)
        CopyUserNameToClipboardToolStripMenuItem.Text = clsLanguage.GetValue("CopyUserNameToClipboardMenu", CopyUserNameToClipboardToolStripMenuItem.Text)
        mnuGetPassword.Text = clsLanguage.GetValue("CopyPasswordToClipboardMenu", mnuGetPassword.Text)
        mnuRemove.Text = clsLanguage.GetValue("RemoveMenu", mnuRemove.Text)


    End Sub


    Public Function IsTopMost() As Boolean
        Return chkAlwaysOnTop.Checked

    End Function

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SetLanguage()

        If FirstTime = True Then
            clsPass.LoadConfig()

            ' Any failure while reading settings or placing the form is swallowed, which keeps
            ' whatever position was already set; the clamp below still runs.
            Try
                ' A stored value of 1 means on and any other value means off; TopMost is then
                ' taken from the checkbox.
                chkAlwaysOnTop.Checked = IIf(ConfigAlwaysOnTop = 1, True, False)
                Me.TopMost = IsTopMost()
                ' A missing setting comes back as -1, so -1 for both coordinates means no saved
                ' position.
                Dim pLeft As Integer = GetSetting("Passwords", "Configuration", "Left", -1)
                Dim pTop As Integer = GetSetting("Passwords", "Configuration", "Top", -1)
                ' -32000 is the Left that Windows reports for a minimized window, so a position
                ' saved while minimized is thrown away; the form is then centered, e.g. a
                ' 1920-wide working area and a 400-wide form give Left 760.
                If (pLeft = -1 And pTop = -1) Or pLeft = -32000 Then
                    Me.Left = (Screen.PrimaryScreen.WorkingArea.Width / 2) - (Me.Width / 2)
                    Me.Top = (Screen.PrimaryScreen.WorkingArea.Height / 2) - (Me.Height / 2)
                Else
                    Me.Left = pLeft
                    Me.Top = pTop
                    ' With one monitor, a saved coordinate beyond the working area is recentered
                    ' on that axis only, e.g. Left 2500 on a 1920-wide area; with several monitors
                    ' the saved values are used unchecked.
                    If Screen.AllScreens.Length = 1 Then
                        If pLeft > Screen.PrimaryScreen.WorkingArea.Width Then
                            Me.Left = (Screen.PrimaryScreen.WorkingArea.Width / 2) - (Me.Width / 2)
                        End If

                        If pTop > Screen.PrimaryScreen.WorkingArea.Height Then
                            Me.Top = (Screen.PrimaryScreen.WorkingArea.Height / 2) - (Me.Height / 2)
                        End If
                    End If
                End If

            Catch ex As Exception
            End Try

            ' Keeps the title bar reachable: Top is at least 50 and Left at least 10, centered
            ' results included.
            If Me.Top < 50 Then Me.Top = 50
            If Me.Left < 10 Then Me.Left = 10

            FirstTime = False
        End If

        Me.Text = ProgramName & " - " & VersionNumber

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the form closes, and closing ends the program through FormClosed, so
    ''' this is the last call of a session.
    ''' </summary>
    Sub Ini()
        ActualizarLista()
        txtSearch.Focus()
        Me.ShowDialog()
    End Sub

    Private Sub cmdConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfig.Click
        ' Same pattern in every dialog opener: remember TopMost, drop it while the modal child is
        ' open, then put the old value back.
        Dim lastTopMost As Boolean
        lastTopMost = Me.TopMost
        Me.TopMost = False
        frmConfig.Ini(Me)
        Me.TopMost = lastTopMost
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim lastTopMost As Boolean
        lastTopMost = Me.TopMost
        Me.TopMost = False
        ' Nothing asks the dialog for a new entry; the list is rebuilt afterwards so a saved entry
        ' shows up.
        frmEdit.Abrir(Nothing, Me)
        ActualizarLista()
        Me.TopMost = lastTopMost
    End Sub

    ''' <summary>
    ''' The list holds the clsPass objects themselves, so handlers can cast SelectedItem back; with
    ''' empty search text every entry is shown, otherwise only those whose ExistsOnFilter returns
    ''' True.
    ''' </summary>
    Public Sub ActualizarLista()
        lst.Items.Clear()
        Dim c As clsPass
        Dim search As String

        search = txtSearch.Text
        If Len(search) > 0 Then

            For Each c In clsPass.colPasswords
                If c.ExistsOnFilter(search) Then
                    lst.Items.Add(c)
                End If
            Next

        Else

            For Each c In clsPass.colPasswords
                lst.Items.Add(c)
            Next
        End If


        ' Setting Sorted after the adds sorts what is there; because it then stays True, later
        ' rebuilds insert items in order.
        lst.Sorted = True

    End Sub

    Public Sub Editar()
        If IsNothing(lst.SelectedItem) Then Exit Sub

        Dim lastTopMost As Boolean
        lastTopMost = Me.TopMost
        Me.TopMost = False

        Dim c As clsPass = CType(lst.SelectedItem, clsPass)
        frmEdit.Abrir(c, Me)

        Me.TopMost = lastTopMost
    End Sub

    Private Sub mnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdit.Click
        Editar()
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Editar()
    End Sub

    ''' <summary>
    ''' End terminates the whole process, so closing the main window exits even when other forms are
    ''' open.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    Private Sub EliminarItem()
        If IsNothing(lst.SelectedItem) Then Exit Sub

        ' Answering No leaves the collection and the saved file untouched.
        If MessageBox.Show(clsLanguage.GetValue("ConfirmRemoveItemMessage", "Are you sure you want to remove this item?"), _
                           clsLanguage.GetValue("ConfirmRemoveItemTitle", "Removing"), MessageBoxButtons.YesNo) = DialogResult.No Then
            Exit Sub
        End If

        Dim c As clsPass = CType(lst.SelectedItem, clsPass)
        ' The entry is removed from the shared collection by its key, saved at once, and the list
        ' is rebuilt so the removed item disappears.
        clsPass.colPasswords.Remove(c.GetKey)
        clsPass.SavePasswords()
        ActualizarLista()

    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EliminarItem()
    End Sub

    ''' <summary>
    ''' Any button first selects the item under the cursor; a click below the last item gives
    ''' IndexFromPoint -1, which clears the selection and exits before the menu.
    ''' </summary>
    Private Sub lst_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lst.MouseDown

        ' Select item

        lst.SelectedIndex = lst.IndexFromPoint(New Drawing.Point(e.X, e.Y))
        If IsNothing(lst.SelectedItem) Then Exit Sub

        ' Is right click?

        If e.Button = Windows.Forms.MouseButtons.Right Then

            Dim c As clsPass = CType(lst.SelectedItem, clsPass)

            ' The Open URL item is shown only when EsURL accepts the entry's detail text.
            If EsURL(c.GetDetail) Then
                OpenURLToolStripMenuItem.Visible = True
            Else
                OpenURLToolStripMenuItem.Visible = False
            End If

            ' Show menu
            mnu.Show(lst, e.X, e.Y)
        End If

    End Sub

    Private Sub mnuRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemove.Click
        EliminarItem()
    End Sub

    Private Sub CopyPasswordToClipboard()
        If IsNothing(lst.SelectedItem) Then Exit Sub
        Dim c As clsPass = CType(lst.SelectedItem, clsPass)
        SetClipboardText(c.GetPassword)
    End Sub

    Private Sub CopyUserNameToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyUserNameToClipboardToolStripMenuItem.Click
        If IsNothing(lst.SelectedItem) Then Exit Sub
        Dim c As clsPass = CType(lst.SelectedItem, clsPass)
        SetClipboardText(c.GetUser)
    End Sub

    Private Sub mnuGetPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGetPassword.Click
        CopyPasswordToClipboard()
    End Sub

    Private Sub lst_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lst.MouseDoubleClick

        DoubleClicked()

    End Sub

    Private Sub DoubleClicked()

        ' Behavior 0 copies the password; any other value opens the view dialog instead.
        If ConfigDoubleClickBehavior = 0 Then

            CopyPasswordToClipboard()

            ' The explanation is shown once, then the flag is set to 0 and saved so it never
            ' appears again.
            If ConfigFirstTimeDoubleClick = 1 Then

                ' Inform about what happened

                Dim msg As String = ""

                msg = "When you double click on an item, the password is copied to the clipboard."

                msg = msg & " After copying it, the program will automatically close, and 5 seconds later,"

                msg = msg & "the Clipboard will be cleaned. You can change this behavior in the Configuration."

                ' The English text is only the fallback when the language has no value for this
                ' key.
                msg = clsLanguage.GetValue("DoubleClickOnItemFirstTimeMessage", msg)

                MessageBox.Show(msg, clsLanguage.GetValue("DoubleClickOnItemFirstTimeTitle", "Password copied to clipboard"), MessageBoxButtons.OK, MessageBoxIcon.Information)

                ConfigFirstTimeDoubleClick = 0
                clsPass.SaveConfig()

            End If

            ' With close and clean both on, the window hides and the timer clears the clipboard
            ' and ends the program after 5000 ms. With close on and clean off, the program ends at
            ' once and the clipboard keeps the password. With clean off the timer is not started.
            If ConfigCloseAfterGrabbingPassword = 1 Then
                If ConfigCleanClipboardAfterGrabbingPassword = 1 Then
                    Me.Hide()
                Else
                    End
                End If
            End If

            If ConfigCleanClipboardAfterGrabbingPassword = 0 And ConfigCloseAfterGrabbingPassword = 1 Then
                End
            End If

            If ConfigCleanClipboardAfterGrabbingPassword = 1 Then tim.Start()

        Else
            View()
        End If

    End Sub

    ''' <summary>
    ''' Clears the clipboard once, and ends the program if closing after a copy is configured.
    ''' </summary>
    Private Sub tim_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim.Tick
        ' Stopping first makes the clear run once for each start of the timer.
        tim.Stop()
        SetClipboardText("")

        If ConfigCloseAfterGrabbingPassword = 1 Then
            End
        End If

    End Sub

    Private Sub mnuGetDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGetDetail.Click

        If IsNothing(lst.SelectedItem) Then Exit Sub
        Dim c As clsPass = CType(lst.SelectedItem, clsPass)
        SetClipboardText(c.GetDetail)

    End Sub

    Private Sub chkAlwaysOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlwaysOnTop.Click
        ' The checkbox state is persisted as 1 or 0 and applied to the window immediately.
        ConfigAlwaysOnTop = IIf(chkAlwaysOnTop.Checked, 1, 0)
        clsPass.SaveConfig()
        Me.TopMost = IsTopMost()
    End Sub

    Private Sub frmMain_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' Runs on every move, including the placement during Load and minimizing, which is why
        ' Load rejects a Left of -32000.
        SaveSetting("Passwords", "Configuration", "Left", Me.Left)
        SaveSetting("Passwords", "Configuration", "Top", Me.Top)
    End Sub

    Private Sub cmdToDo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdToDo.Click
        ' Same once-only pattern as the double-click message: show, set the flag to 0, save.
        If ConfigFirstTimeToDo = 1 Then
            Dim msg As String = ""
            msg = "This is a simple To Do list, you can write whatever you want, and it will be saved here."
            msg = clsLanguage.GetValue("ToDoFirstTimeMessage", msg)
            MessageBox.Show(msg, clsLanguage.GetValue("ToDoLabel", "To Do list"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            ConfigFirstTimeToDo = 0
            clsPass.SaveConfig()
        End If
        Dim lastTopMost As Boolean
        lastTopMost = Me.TopMost
        Me.TopMost = False
        frmToDo.Ini(Me)
        Me.TopMost = lastTopMost

    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ActualizarLista()
    End Sub

    ''' <summary>
    ''' Arrows wrap around: with 3 items, Down at index 2 goes to 0 and Up at index 0 goes to 2;
    ''' with nothing selected (-1), Down goes to 0 and Up to the last item. Enter acts like a double
    ''' click only when an item is selected.
    ''' </summary>
    Private Sub UpDownList(ByVal e As System.Windows.Forms.KeyEventArgs)
        If lst.Items.Count = 0 Then Exit Sub
        If e.KeyData = Keys.Down Then
            If lst.SelectedIndex = lst.Items.Count - 1 Then
                lst.SelectedIndex = 0
            Else
                lst.SelectedIndex += 1
                ' The key press is suppressed only on non-wrapping moves; on a wrap the key passes
                ' on to the control.
                e.SuppressKeyPress = True
            End If
        ElseIf e.KeyData = Keys.Up Then
            If lst.SelectedIndex > 0 Then
                lst.SelectedIndex -= 1
                e.SuppressKeyPress = True
            Else
                lst.SelectedIndex = lst.Items.Count - 1
            End If
        ElseIf e.KeyData = Keys.Enter Then
            If lst.Items.Count > 0 And Not IsNothing(lst.SelectedItem) Then
                DoubleClicked()
            End If
        End If

    End Sub
    Private Sub lst_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lst.KeyDown
        ' All keys are marked handled before the move, so the ListBox's own arrow navigation never
        ' runs and only UpDownList changes the selection.
        e.SuppressKeyPress = True
        UpDownList(e)
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Lets the arrows and Enter drive the list while focus stays in the search box.
        UpDownList(e)
    End Sub

    Private Sub lnkCheckForUpdates_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCheckForUpdates.LinkClicked
        ' Opens the address with the system's default handler.
        System.Diagnostics.Process.Start("http://helpdesk.example/")

    End Sub

    Private Sub View()
        If IsNothing(lst.SelectedItem) Then Exit Sub

        Dim lastTopMost As Boolean
        lastTopMost = Me.TopMost
        Me.TopMost = False

        Dim c As clsPass = CType(lst.SelectedItem, clsPass)
        frmView.Abrir(c, Me)

        Me.TopMost = lastTopMost
    End Sub

    Private Sub ViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewToolStripMenuItem.Click
        View()
    End Sub

    Private Sub OpenURLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenURLToolStripMenuItem.Click
        If IsNothing(lst.SelectedItem) Then Exit Sub
        Dim c As clsPass = CType(lst.SelectedItem, clsPass)

        Try
            ' The detail text is handed to the shell as is; any failure to start it is ignored.
            System.Diagnostics.Process.Start(c.GetDetail)
        Catch ex As Exception

        End Try


    End Sub


    Private Sub btnImpExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpExp.Click
        ' The main window is hidden rather than closed, because closing it would end the program;
        ' the import dialog opens modeless.
        Me.Hide()
        dlgImport.Show()

    End Sub

End Class
