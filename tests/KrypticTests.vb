''' <summary>
''' Checks the three Encrypt/Decrypt pairs. Each pair is expected to give back text holding the end
''' values of its range, and hex text is expected to come back as given. Ciphers are uppercase hex,
''' 8 digits for four characters with Encrypt and 16 with EncryptUTF8, and they change when one key
''' letter changes.
''' </summary>
Public Class KrypticTests

    Private ReadOnly Kr As New Kryptic.Kryptic

    <Fact>
    Public Sub EachPairGivesBackTheTopValueOfItsRange()
        Dim text As String = ChrW(255) & "a~ " & ChrW(0)
        Assert.Equal(text, Kr.Decrypt(Kr.Encrypt(text, "key"), "key"))
        Assert.Equal("0FA9", Kr.DecryptHex(Kr.EncryptHex("0FA9", "key"), "key"))
        Dim unicode As String = ChrW(65535) & "añ€" & ChrW(0)
        Assert.Equal(unicode, Kr.DecryptUTF8(Kr.EncryptUTF8(unicode, "kéy"), "kéy"))
    End Sub

    <Fact>
    Public Sub TheCipherIsHexAndDependsOnTheKey()
        Assert.Matches("^[0-9A-F]{8}$", Kr.Encrypt("abcd", "key"))
        Assert.Matches("^[0-9A-F]{16}$", Kr.EncryptUTF8("abcd", "key"))
        Assert.NotEqual(Kr.Encrypt("abcd", "key"), Kr.Encrypt("abcd", "kez"))
        Assert.NotEqual("abcd", Kr.Decrypt(Kr.Encrypt("abcd", "key"), "kez"))
    End Sub

End Class
