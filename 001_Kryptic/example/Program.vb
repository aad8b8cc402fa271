''' <summary>
''' Kryptic example: Example.exe text|hex|utf8 TEXT KEY prints the cipher and what Decrypt gives back.
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        ' Exactly three arguments are needed; any other count prints the usage line and exits with
        ' code 1 before a Kryptic object is made.
        If args.Length <> 3 Then
            Console.WriteLine("Usage: Example.exe text|hex|utf8 TEXT KEY")
            Environment.Exit(1)
        End If
        Dim Kr As New Kryptic.Kryptic
        Dim cifrado As String
        Dim texto As String
        ' LCase makes the mode case-insensitive, and any word other than hex or utf8, "text"
        ' included, falls to the plain Encrypt/Decrypt pair. Each branch decrypts with the same
        ' key, so the second printed line shows whether that pair gives the input back.
        Select Case LCase(args(0))
            Case "hex"
                cifrado = Kr.EncryptHex(args(1), args(2))
                texto = Kr.DecryptHex(cifrado, args(2))
            Case "utf8"
                cifrado = Kr.EncryptUTF8(args(1), args(2))
                texto = Kr.DecryptUTF8(cifrado, args(2))
            Case Else
                cifrado = Kr.Encrypt(args(1), args(2))
                texto = Kr.Decrypt(cifrado, args(2))
        End Select
        Console.WriteLine("Cipher:    " & cifrado)
        Console.WriteLine("Decrypted: " & texto)
    End Sub

End Module
