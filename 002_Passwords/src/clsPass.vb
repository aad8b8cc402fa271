Imports Kryptic

''' <summary>
''' Holds one stored credential. Its shared members load and save the whole encrypted password list,
''' the encrypted to-do text and the plain configuration file.
''' </summary>
Public Class clsPass
    ''' <summary>
    ''' SavePasswords writes these five fields to disk as five separate columns, and LoadPasswords
    ''' reads them back in the same order.
    ''' </summary>
    Private Nombre As String
    Private Pass As String
    Private User As String
    Private Detail As String
    Private ExtraInfo As String

    ''' <summary>
    ''' Shared list of every loaded credential. LoadPasswords replaces it with a new Collection, and
    ''' SavePasswords writes whatever it holds at that moment.
    ''' </summary>
    Public Shared colPasswords As New Collection

    Public Sub SetValues(ByVal _nombre As String, ByVal _pass As String, ByVal _detail As String, Optional ByVal _user As String = "", Optional ByVal _ExtraInfo As String = "")
        Nombre = _nombre
        Pass = _pass
        Detail = _detail
        User = _user
        ExtraInfo = _ExtraInfo
    End Sub

    ''' <summary>
    ''' Joins the name and detail with a hyphen, so "Mail" with detail "Work" gives "Mail-Work". Two
    ''' entries with the same name and detail give the same key.
    ''' </summary>
    Public Function GetKey() As String
        Return Nombre + "-" + Detail
    End Function

    Public Function GetNombre() As String
        Return Nombre
    End Function

    Public Function GetPassword() As String
        Return Pass
    End Function

    Public Function GetDetail() As String
        Return Detail
    End Function

    Public Function GetUser() As String
        Return User
    End Function

    Public Function GetExtraInfo() As String
        Return ExtraInfo
    End Function

    Public Overrides Function ToString() As String
        ' An empty detail drops the " - " separator, so only the name is shown.
        If Len(Detail) > 0 Then Return Nombre + " - " + Detail Else Return Nombre
    End Function

    ''' <summary>
    ''' True only when every space-separated word of the filter occurs, case-insensitively, in the
    ''' name or the detail. For "mail wo", name "Gmail" and detail "Work" match both words (2 of 2),
    ''' so the result is True. Empty words from repeated spaces are skipped, so an empty or
    ''' all-space filter counts 0 of 0 and matches every entry.
    ''' </summary>
    Public Function ExistsOnFilter(ByVal filter As String) As Boolean
        Dim arrFilter() As String = LCase(filter).Split(" "c)
        Dim iCoincidencias As Integer = 0
        Dim iCoincidenciasPosibles As Integer = 0

        For Each sFiltro As String In arrFilter
            If Len(sFiltro) > 0 Then
                If LCase(Nombre).Contains(sFiltro) = True Or LCase(Detail).Contains(sFiltro) = True Then iCoincidencias += 1
                iCoincidenciasPosibles += 1
            End If
        Next sFiltro
        Return iCoincidencias = iCoincidenciasPosibles
    End Function

    Public Shared Function GetFileVersion(ByVal txt As String) As String
        ' Returns the text from the 26th character onward. Text shorter than that yields an empty
        ' string.
        Dim ver As String = Mid(txt, 26)
        Return ver
    End Function

    ''' <summary>
    ''' Reads the password file, checks that it was encrypted with the application key, and rebuilds
    ''' colPasswords. A missing file leaves an empty collection. Every failed check calls
    ''' SaveLogAttempt, shows the wrong-password message and ends the whole application with End.
    ''' </summary>
    Public Shared Sub LoadPasswords()
        colPasswords = New Collection
        Dim newPass As New clsPass
        If Not IO.File.Exists(passdat) Then Exit Sub
        Dim Kr As New Kryptic.Kryptic
        Dim sr As IO.StreamReader = New IO.StreamReader(passdat)
        Dim i As Integer = 0
        Dim colLines As New Collection
        Dim str As String = ""
        Dim cIniciador As String = ""
        Dim nLine As Integer = 1
        Dim fileVersion As String = "1.2"
        Dim isUTF8 As Boolean = False
        Dim firstline As String = ""
        Dim secondline As String = ""
        Dim UTF8line As String = ""
        ' The first line is a format marker. With "U", the second line holds all the encrypted
        ' content; otherwise the first line itself is decrypted and compared with the key.
        Do While sr.EndOfStream = False
            If nLine = 1 Then
                cIniciador = sr.ReadLine
                firstline = cIniciador
                If cIniciador = "U" Then isUTF8 = True Else isUTF8 = False
            ElseIf nLine = 2 Then
                If Not isUTF8 Then
                    cIniciador = Kr.Decrypt(firstline, GetAppPass(isUTF8))
                    ' The check passes only when decrypting with the current key returns that same
                    ' key text.
                    If cIniciador <> GetAppPass(isUTF8) Then
                        SaveLogAttempt(GetRealAppPass)
                        MessageBox.Show(clsLanguage.GetValue("WrongPasswordMessage", "Wrong password"))
                        End
                    End If
                Else
                    UTF8line += sr.ReadLine
                End If
            Else
                ' Later lines are not used, but are read so that the end of the file is reached.
                sr.ReadLine()
            End If
            nLine += 1
        Loop

        Dim thexto As String
        Dim nContPass As Integer
        Dim i2 As Integer

        If isUTF8 Then
            ' The decrypted text starts with the key and the format version, followed by the
            ' records. Both header lines are checked and then removed, so that colLines holds
            ' record data only.
            thexto = Kr.DecryptUTF8(UTF8line, GetAppPass(isUTF8))
            colLines = LinesToCol(thexto, LineBreak)
            If colLines.Count < 2 Then
                SaveLogAttempt(GetRealAppPass)
                MessageBox.Show(clsLanguage.GetValue("WrongPasswordMessage", "Wrong password"))
                End
            End If
            If colLines(1) <> GetAppPass(isUTF8) Then
                SaveLogAttempt(GetRealAppPass)
                MessageBox.Show(clsLanguage.GetValue("WrongPasswordMessage", "Wrong password"))
                End
            End If
            fileVersion = colLines(2)
            If Not IsNumeric(fileVersion) Then
                SaveLogAttempt(GetRealAppPass)
                MessageBox.Show(clsLanguage.GetValue("WrongPasswordMessage", "Wrong password"))
                End
            End If
            colLines.Remove(1)
            colLines.Remove(1)

        End If

        str = ""
        i = 0
        i2 = 0

        ' Only versions 1.71 and 1.72 are accepted. Any other value ends the application,
        ' including the default "1.2" that remains when the file has no "U" marker.
        If fileVersion = "1.71" OrElse fileVersion = "1.72" Then
            Try
                nContPass = colLines.Count / 5

                i2 = 1
                Do While i2 <= nContPass
                    newPass = New clsPass
                    newPass.SetValues(CStr(colLines(i2)), CStr(colLines(i2 + nContPass)), CStr(colLines(i2 + (nContPass * 2))), CStr(colLines(i2 + (nContPass * 3))), CStr(colLines(i2 + (nContPass * 4))))
                    AgregaPassword(newPass)
                    i2 += 1
                Loop
            Catch ex As Exception
                SaveLogAttempt(GetRealAppPass)
                MessageBox.Show(clsLanguage.GetValue("WrongPasswordMessage", "Wrong password"))
                End
            End Try
        Else
            SaveLogAttempt(GetRealAppPass)
            MessageBox.Show(clsLanguage.GetValue("WrongPasswordMessage", "Wrong password"))
            End
        End If

        sr.Close()
    End Sub

    ''' <summary>
    ''' Splits the text at each separator into a new Collection. The separator itself is not kept,
    ''' and a text that ends in the separator gives no empty last item.
    ''' </summary>
    Private Shared Function LinesToCol(ByVal text As String, ByVal separator As String) As Collection
        Dim sol As New Collection
        Dim i As Integer = 1
        Dim temp As String = ""
        Do While Len(text) > 0
            temp = Mid(text, i, Len(separator))
            If temp = separator Or i = Len(text) Then
                sol.Add(Left(text, i - 1))
                text = Mid(text, i + Len(separator))
                ' Scanning restarts at the beginning of the shortened text, because i is
                ' incremented to 1 right after this.
                i = 0
            End If
            i += 1
        Loop
        Return sol
    End Function

    ''' <summary>
    ''' Returns the decrypted to-do text, or an empty string when the file does not exist. A failed
    ''' key check shows the wrong-password message and ends the application.
    ''' </summary>
    Public Shared Function LoadToDo() As String
        If Not IO.File.Exists(passdatToDo) Then Return ""
        Dim Kr As New Kryptic.Kryptic
        Dim sr As IO.StreamReader = New IO.StreamReader(passdatToDo)
        Dim str As String = ""
        Dim cIniciador As String = ""
        Dim nLine As Integer = 1
        Dim isUTF8 As Boolean = False
        Dim UTF8line As String = ""
        Do While sr.EndOfStream = False
            If nLine = 1 Then
                cIniciador = sr.ReadLine
                If cIniciador = "U" Then isUTF8 = True Else isUTF8 = False
            ElseIf nLine = 2 Then
                If isUTF8 Then
                    str = Kr.DecryptUTF8(sr.ReadLine, GetAppPass(isUTF8))
                    If str <> GetAppPass(isUTF8) Then
                        MessageBox.Show(clsLanguage.GetValue("WrongPasswordMessage", "Wrong password"))
                        End
                    End If
                Else
                    ' In the older format the first line is the encrypted check, and the second
                    ' line is not read at this step. It is decrypted as content on the next pass
                    ' instead.
                    str = Kr.Decrypt(cIniciador, GetAppPass(isUTF8))
                    If str <> GetAppPass(isUTF8) Then
                        MessageBox.Show(clsLanguage.GetValue("WrongPasswordMessage", "Wrong password"))
                        End
                    End If
                End If

            Else
                ' Each remaining line is decrypted on its own and appended with no separator
                ' between the pieces.
                If isUTF8 Then
                    UTF8line += Kr.DecryptUTF8(sr.ReadLine, GetAppPass(isUTF8))
                Else
                    UTF8line += Kr.Decrypt(sr.ReadLine, GetAppPass(isUTF8))
                End If
            End If
            nLine += 1
        Loop
        sr.Close()
        Return UTF8line
    End Function

    ''' <summary>
    ''' Always writes the "U" format: the marker, then the key encrypted with itself for the check
    ''' in LoadToDo, then the encrypted to-do text.
    ''' </summary>
    Public Shared Sub SaveToDo(ByVal todo As String)
        If IO.File.Exists(passdatToDo) Then My.Computer.FileSystem.DeleteFile(passdatToDo)
        Dim Kr As New Kryptic.Kryptic
        Dim sw As IO.StreamWriter = New IO.StreamWriter(passdatToDo)
        sw.WriteLine("U")
        sw.WriteLine(Kr.EncryptUTF8(GetAppPass(True), GetAppPass(True)))
        sw.WriteLine(Kr.EncryptUTF8(todo, GetAppPass(True)))
        sw.Close()

    End Sub

    ''' <summary>
    ''' Copies the current file to the backup before writing, so that a failure during writing can
    ''' restore it. The plain text written matches what LoadPasswords expects: the key, version
    ''' "1.72", then one column per field. A field containing LineBreak would add lines and shift
    ''' the columns when the file is loaded.
    ''' </summary>
    Public Shared Sub SavePasswords()
        If IO.File.Exists(passdat) Then
            If IO.File.Exists(passdatBackup) Then My.Computer.FileSystem.DeleteFile(passdatBackup)
            System.IO.File.Copy(passdat, passdatBackup)
            My.Computer.FileSystem.DeleteFile(passdat)
        End If
        Dim sw As IO.StreamWriter = New IO.StreamWriter(passdat)
        Dim txt As String = ""

        Try
            Dim Kr As New Kryptic.Kryptic
            Dim newPass As New clsPass
            sw.WriteLine("U")
            txt = GetAppPass(True) + LineBreak()
            txt += "1.72" + LineBreak()

            For Each newPass In colPasswords
                txt += newPass.Nombre + LineBreak()
            Next

            For Each newPass In colPasswords
                txt += newPass.Pass + LineBreak()
            Next

            For Each newPass In colPasswords
                txt += newPass.Detail + LineBreak()
            Next

            For Each newPass In colPasswords
                txt += newPass.User + LineBreak()
            Next

            For Each newPass In colPasswords
                txt += newPass.ExtraInfo + LineBreak()
            Next

            sw.WriteLine(Kr.EncryptUTF8(txt, GetAppPass(True)))
            sw.Close()

        Catch ex As Exception
            Try
                sw.Close()
            Catch e As Exception
                'If already closed
            End Try

            ' Discards the partly written file and copies the backup, if any, back in its place.
            If IO.File.Exists(passdat) Then My.Computer.FileSystem.DeleteFile(passdat)

            If IO.File.Exists(passdatBackup) Then System.IO.File.Copy(passdatBackup, passdat)
        End Try

    End Sub

    ''' <summary>
    ''' Writes one setting per line. LoadConfig reads them back by position, so the two orders must
    ''' stay the same.
    ''' </summary>
    Public Shared Sub SaveConfig()
        If IO.File.Exists(passdatConfig) Then My.Computer.FileSystem.DeleteFile(passdatConfig)
        Dim sw As IO.StreamWriter = New IO.StreamWriter(passdatConfig, False, System.Text.Encoding.UTF8)

        sw.WriteLine(ConfigCloseAfterGrabbingPassword)
        sw.WriteLine(ConfigCleanClipboardAfterGrabbingPassword)
        sw.WriteLine(ConfigAlwaysOnTop)
        sw.WriteLine(ConfigFirstTimeDoubleClick)
        sw.WriteLine(ConfigFirstTimeToDo)
        sw.WriteLine(ConfigDoubleClickBehavior)
        sw.WriteLine(language)

        sw.Close()

    End Sub

    ''' <summary>
    ''' A missing file keeps the current settings, and a shorter file leaves the later ones
    ''' unchanged. The first six lines go through CInt, so a line that is not numeric throws.
    ''' </summary>
    Public Shared Sub LoadConfig()
        If Not IO.File.Exists(passdatConfig) Then Exit Sub
        Dim sr As IO.StreamReader = New IO.StreamReader(passdatConfig)
        Dim i As Integer = 1

        Do While sr.EndOfStream = False
            Select Case i
                Case 1
                    ConfigCloseAfterGrabbingPassword = CInt(sr.ReadLine)
                Case 2
                    ConfigCleanClipboardAfterGrabbingPassword = CInt(sr.ReadLine)
                Case 3
                    ConfigAlwaysOnTop = CInt(sr.ReadLine)
                Case 4
                    ConfigFirstTimeDoubleClick = CInt(sr.ReadLine)
                Case 5
                    ConfigFirstTimeToDo = CInt(sr.ReadLine)
                Case 6
                    ConfigDoubleClickBehavior = CInt(sr.ReadLine)
                Case 7
                    language = sr.ReadLine
                Case Else
                    ' Later lines are not used, but are read so that the end of the file is reached.
                    sr.ReadLine()
            End Select
            i += 1
        Loop
        sr.Close()


    End Sub

End Class
