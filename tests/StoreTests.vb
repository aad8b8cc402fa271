''' <summary>
''' Checks clsPass's store, note, settings and login log against a temp folder, mostly by saving,
''' clearing or changing the in-memory state and then loading again. Entries must keep every field,
''' commas and line breaks included. After a second save the previous pass.dat is expected in
''' pass.bak. Entries and note saved again after SetAppPass must still load. A duplicate
''' name-and-detail pair is refused.
''' </summary>
Public Class StoreTests
    Inherits DataFolder

    <Fact>
    Public Sub SavedEntriesLoadBackWithEveryField()
        ' The password holds a comma and a space, and the extra field holds a CRLF. A store that
        ' split on any of these would lose or break a field.
        AgregaPassword(Entry("Bank", "p,1 x", "www.bank.example", "joe", "pin 1234" & vbCrLf & "card"))
        AgregaPassword(Entry("Mail", "p2", "", "ann", ""))
        Dim expected As List(Of String) = AllFields()
        clsPass.SavePasswords()

        clsPass.colPasswords = New Collection
        clsPass.LoadPasswords()

        Assert.Equal(expected, AllFields())
    End Sub

    <Fact>
    Public Sub AStoreWithALinePastTheSecondStillLoads()
        AgregaPassword(Entry("Bank", "p1", "www.bank.example"))
        Dim expected As List(Of String) = AllFields()
        clsPass.SavePasswords()
        ' A line break is appended after the saved data. The load runs as a task with a ten-second
        ' limit, so a load that never returns fails the test instead of hanging it.
        IO.File.AppendAllText(passdat, vbCrLf)

        clsPass.colPasswords = New Collection
        Assert.True(Task.Run(AddressOf clsPass.LoadPasswords).Wait(10000))

        Assert.Equal(expected, AllFields())
    End Sub

    <Fact>
    Public Sub AnEmptyListSavesAndLoads()
        clsPass.SavePasswords()
        ' The entry is added after the save, so the count only reaches 0 if LoadPasswords replaces
        ' the collection rather than adding to it.
        AgregaPassword(Entry("Stale", "p", ""))
        clsPass.LoadPasswords()
        Assert.Equal(0, clsPass.colPasswords.Count)
    End Sub

    <Fact>
    Public Sub SavingAgainKeepsThePreviousFileAsBackup()
        clsPass.SavePasswords()
        Dim first As String = IO.File.ReadAllText(passdat)
        AgregaPassword(Entry("Bank", "p", ""))
        clsPass.SavePasswords()
        ' The first save already wrote pass.dat, so the second save is expected to leave that
        ' content in pass.bak and write the new list to pass.dat.
        Assert.Equal(first, IO.File.ReadAllText(passdatBackup))
        Assert.NotEqual(first, IO.File.ReadAllText(passdat))
    End Sub

    <Fact>
    Public Sub TheNoteComesBackWithItsLines()
        Assert.Equal("", clsPass.LoadToDo())
        Dim note As String = "buy milk" & vbCrLf & "call Ann, ñ €"
        clsPass.SaveToDo(note)
        Assert.Equal(note, clsPass.LoadToDo())
    End Sub

    <Fact>
    Public Sub SettingsComeBackEachOne()
        ConfigCloseAfterGrabbingPassword = 1
        ConfigCleanClipboardAfterGrabbingPassword = 1
        ConfigAlwaysOnTop = 0
        ConfigFirstTimeDoubleClick = 0
        ConfigFirstTimeToDo = 0
        ConfigDoubleClickBehavior = 0
        language = "Spanish"
        clsPass.SaveConfig()

        ' Every value is set apart from the saved one, so each can only return to its saved value
        ' by loading. The appended line break and the time limit work as in the store test above.
        ConfigCloseAfterGrabbingPassword = 7
        ConfigCleanClipboardAfterGrabbingPassword = 7
        ConfigAlwaysOnTop = 7
        ConfigFirstTimeDoubleClick = 7
        ConfigFirstTimeToDo = 7
        ConfigDoubleClickBehavior = 7
        language = "English"
        IO.File.AppendAllText(passdatConfig, vbCrLf)
        Assert.True(Task.Run(AddressOf clsPass.LoadConfig).Wait(10000))

        Assert.Equal({1, 1, 0, 0, 0, 0}, {ConfigCloseAfterGrabbingPassword, ConfigCleanClipboardAfterGrabbingPassword, ConfigAlwaysOnTop, ConfigFirstTimeDoubleClick, ConfigFirstTimeToDo, ConfigDoubleClickBehavior})
        Assert.Equal("Spanish", language)
    End Sub

    <Fact>
    Public Sub AWrongLoginIsLoggedEncryptedAndReadBack()
        clsPass.SavePasswords()
        SaveLogAttempt("guess1")
        SaveLogAttempt("guess2")

        ' The guess must not appear as plain text in the file, yet ReadLogAttempt is expected to
        ' give one "Used password:" line for each attempt.
        Assert.DoesNotContain("guess1", IO.File.ReadAllText(logFile))
        Dim log As String = ReadLogAttempt()
        Assert.Contains("Used password: guess1", log)
        Assert.Contains("Used password: guess2", log)
    End Sub

    <Fact>
    Public Sub NoLogIsReadOrWrittenWithoutAStore()
        ' No SavePasswords ran, so the folder has no pass.dat. Without it, logging is expected to
        ' write nothing and reading is expected to give an empty string.
        SaveLogAttempt("guess")
        Assert.False(IO.File.Exists(logFile))
        Assert.Equal("", ReadLogAttempt())
    End Sub

    <Fact>
    Public Sub ChangingTheMasterPasswordRewritesEntriesAndNote()
        AgregaPassword(Entry("Bank", "p1", "www.bank.example", "joe", "x"))
        clsPass.SavePasswords()
        clsPass.SaveToDo("note")
        Dim expected As List(Of String) = AllFields()

        ' The order of frmSetPass.Aceptar.
        Dim s As String = clsPass.LoadToDo()
        ' The note is read while the old master password is still set, and both the list and the
        ' note are written again only after the new one is set.
        SetAppPass("new master")
        clsPass.SavePasswords()
        clsPass.SaveToDo(s)

        clsPass.colPasswords = New Collection
        clsPass.LoadPasswords()
        Assert.Equal(expected, AllFields())
        Assert.Equal("note", clsPass.LoadToDo())
    End Sub

    <Fact>
    Public Sub ASecondEntryWithTheSameNameAndDetailIsRefused()
        Assert.True(AgregaPassword(Entry("Bank", "p1", "www.bank.example")))
        Assert.False(AgregaPassword(Entry("Bank", "p2", "www.bank.example")))
        Assert.True(AgregaPassword(Entry("Bank", "p3", "other")))
        Assert.Equal(2, clsPass.colPasswords.Count)
        ' Entries are keyed by name and detail joined with "-". The refused second "Bank" left p1
        ' in place, and p3 counts as new because its detail differs.
        Assert.Equal("p1", clsPass.colPasswords("Bank-www.bank.example").GetPassword())
    End Sub

End Class
