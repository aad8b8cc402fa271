Imports System.IO
Public Module modPasswords

    ''' <summary>
    ''' BaseDirectory ends with a path separator, so plain concatenation puts every data file in the
    ''' executable's folder.
    ''' </summary>
    Public passdatBackup As String = System.AppDomain.CurrentDomain.BaseDirectory & "pass.bak"
    Public passdat As String = System.AppDomain.CurrentDomain.BaseDirectory & "pass.dat"
    Public passdatToDo As String = System.AppDomain.CurrentDomain.BaseDirectory & "todo.dat"
    Public passdatConfig As String = System.AppDomain.CurrentDomain.BaseDirectory & "config.dat"
    Public logFile As String = System.AppDomain.CurrentDomain.BaseDirectory & "log.dat"
    Public languageFolder As String = Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "lang")
    Public language As String = "English"

    Public Const ProgramName As String = "PassKey"
    Public Const VersionNumber As String = "1.72"

    ''' <summary>
    ''' The master password for the session, kept unwrapped; SetAppPass sets it and GetAppPass
    ''' returns it wrapped.
    ''' </summary>
    Private AppPass As String
    Private Const PrePassGarbageOld As String = "<-"
    Private Const PostPassGarbageOld As String = "->"
    Private Const PrePassGarbageUnicode As String = "==>"
    Private Const PostPassGarbageUnicode As String = "<=="

    Public ConfigCloseAfterGrabbingPassword As Int32 = 0
    Public ConfigCleanClipboardAfterGrabbingPassword As Int32 = 0
    Public ConfigAlwaysOnTop As Int32 = 1
    Public ConfigFirstTimeDoubleClick As Int32 = 1
    Public ConfigFirstTimeToDo As Int32 = 1
    Public ConfigDoubleClickBehavior As Int32 = 1

    ''' <summary>
    ''' Empty or Nothing text clears the clipboard, since Len of Nothing is 0. Any clipboard
    ''' exception gives False instead of propagating.
    ''' </summary>
    Function SetClipboardText(txt As String) As Boolean
        Try
            If Len(txt) > 0 Then
                Clipboard.SetText(txt)
            Else
                Clipboard.Clear()
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The marker pair depends on the format flag: for "abc", True gives "==&gt;abc&lt;==" and
    ''' False gives "&lt;-abc-&gt;".
    ''' </summary>
    Function GetAppPass(isUnicode As Boolean) As String
        If isUnicode Then
            Return PrePassGarbageUnicode & AppPass & PostPassGarbageUnicode
        Else
            Return PrePassGarbageOld & AppPass & PostPassGarbageOld
        End If
    End Function

    Function GetRealAppPass() As String
        Return AppPass
    End Function

    Sub SetAppPass(newPass As String)
        AppPass = newPass
    End Sub

    Sub CheckForLineBreak(chkbreak As String)
        ' A password containing the string returned by LineBreak ends the program immediately.
        If chkbreak.Contains(LineBreak()) Then
            Try
                MessageBox.Show("Error!")
                End
            Catch ex As Exception
            End Try
        End If
    End Sub

    Function LineBreak() As String
        Return "■"
    End Function

    ''' <summary>
    ''' Returns False whenever Add throws, for example when the key from GetKey is already in use.
    ''' </summary>
    Function AgregaPassword(cPass As clsPass) As Boolean
        Try
            clsPass.colPasswords.Add(cPass, cPass.GetKey())
            Return True
        Catch
            Return False
        End Try
    End Function

    Sub importCSV(path As Object)
        ' The file is read whole, and each line is split on every comma with no quoting. A comma
        ' inside a value therefore moves the later fields.
        Dim strFile() As String = System.IO.File.ReadAllLines(path)
        For Each strLine As String In strFile
            Dim cPass As New clsPass()
            Dim strSep() As String = Split(strLine, ",")
            ' A blank line or one with fewer than five fields is skipped.
            If UBound(strSep) < 4 Then Continue For
            ' Fields after the fifth are ignored.
            cPass.SetValues(strSep(0), strSep(1), strSep(2), strSep(3), strSep(4))
            Try
                ' An entry whose key already exists is dropped without notice. Saving and
                ' refreshing the list happen once, after all lines are read.
                clsPass.colPasswords.Add(cPass, cPass.GetKey())
            Catch : End Try
        Next
        clsPass.SavePasswords()
        frmMain.ActualizarLista()
    End Sub

    ' Writes the lines in the order importCSV reads them.
    Sub exportCSV(path As String)
        Dim lines As New List(Of String)
        For Each cPass As clsPass In clsPass.colPasswords
            ' Values are written exactly as stored, with no quoting.
            lines.Add(Join({cPass.GetNombre, cPass.GetPassword, cPass.GetDetail, cPass.GetUser, cPass.GetExtraInfo}, ","))
        Next
        System.IO.File.WriteAllLines(path, lines)
    End Sub

    Sub SaveLogAttempt(attemptPass As String)
        If Not System.IO.File.Exists(passdat) Then Exit Sub
        Dim PasswordPlainTxt As String
        Dim strPassLen As String
        PasswordPlainTxt = System.IO.File.ReadAllText(passdat)
        ' The key for Encrypt is the character count of pass.dat's current text. ReadLogAttempt
        ' derives it the same way, so log lines decrypt only while pass.dat keeps that length.
        strPassLen = Len(PasswordPlainTxt)
        Dim crypt As New Kryptic.Kryptic

        Dim strFileText As String
        Dim sw As System.IO.StreamWriter
        ' True opens the log in append mode, so each attempt adds four encrypted lines after the
        ' earlier ones.
        sw = New StreamWriter(logFile, True)
        strFileText = crypt.Encrypt("Time: " & Now.ToString() & vbCrLf, strPassLen)
        sw.WriteLine(strFileText)

        strFileText = crypt.Encrypt("Computer name: " & My.Computer.Name & vbCrLf, strPassLen)
        sw.WriteLine(strFileText)

        strFileText = crypt.Encrypt("Used password: " & attemptPass & vbCrLf, strPassLen)
        sw.WriteLine(strFileText)

        strFileText = crypt.Encrypt("_____________________________" & vbCrLf, strPassLen)
        sw.WriteLine(strFileText)


        sw.Close()
    End Sub

    Function ReadLogAttempt() As String

        Dim attemptPass As String = ""
        ' Returns an empty string when either the log or pass.dat is missing.
        If Not System.IO.File.Exists(logFile) Then Return ""
        If Not System.IO.File.Exists(passdat) Then Return ""

        Dim PasswordPlainTxt As String
        Dim strPassLen As String
        PasswordPlainTxt = System.IO.File.ReadAllText(passdat)
        strPassLen = Len(PasswordPlainTxt)

        'Abro archivo
        Dim sr As System.IO.StreamReader
        sr = New System.IO.StreamReader(logFile)
        Dim crypt As New Kryptic.Kryptic

        While Not sr.EndOfStream
            ' Every line is decrypted and concatenated, so the result holds the whole log and not
            ' just the latest attempt.
            attemptPass &= crypt.Decrypt(sr.ReadLine, strPassLen)
        End While

        'Cierro el archivo
        sr.Close()

        Return attemptPass
    End Function

    Function RandomPassword() As String
        Dim realPass As String = ""
        Dim currNum As Int32 = 0
        Dim endNum As Int32 = 0

        Using rng As System.Security.Cryptography.RandomNumberGenerator = System.Security.Cryptography.RandomNumberGenerator.Create()
            Dim buf(3) As Byte
            currNum = 1

            ' Makes eight characters. Each random 32-bit value is taken mod 60 and offset by 65,
            ' giving codes 65 to 124; for example, 130 gives 10, so code 75 is "K".
            While currNum <= 8
                rng.GetBytes(buf)
                endNum = CInt(BitConverter.ToUInt32(buf, 0) Mod 60UI) + 65
                realPass = realPass & Chr(endNum)
                currNum = currNum + 1
            End While
        End Using
        Return realPass
    End Function

    ''' <summary>
    ''' Empty text or text with "@" is not a URL. Text containing "www" or "http" is. Otherwise a
    ''' dot anywhere except the first or last character counts, so "a.b" is True and ".com" is
    ''' False.
    ''' </summary>
    Function EsURL(txt As String) As Boolean
        Try
            If Len(txt) = 0 Then Return False
            If InStr(txt, "@") > 0 Then Return False
            If InStr(txt, "www") > 0 Then Return True
            If InStr(txt, "http") > 0 Then Return True
            ' For one-character text the length argument is -1, Mid throws, and the Catch leads to
            ' False.
            If InStr(Mid(txt, 2, Len(txt) - 2), ".") Then Return True
            Return False
        Catch : End Try
        Return False
    End Function


End Module
