''' <summary>
''' Checks clsLanguage against the real lang folder. Loading Spanish gives its texts, and an unknown
''' key falls back to the default. A name with no file keeps Spanish loaded, while English replaces
''' it, so the steps depend on their order. The second test expects both files to hold the same
''' keys.
''' </summary>
Public Class LanguageTests

    <Fact>
    Public Sub TextsComeFromTheChosenLanguageFile()
        Assert.Contains("Spanish", IO.Directory.GetFiles(languageFolder).Select(AddressOf IO.Path.GetFileNameWithoutExtension))
        clsLanguage.GetInstance("Spanish")
        Assert.True(clsLanguage.IsLoaded)
        Assert.Equal("Contraseña incorrecta", clsLanguage.GetValue("WrongPasswordMessage", "Wrong password"))
        Assert.Equal("default", clsLanguage.GetValue("NoSuchKey", "default"))

        clsLanguage.GetInstance("Klingon")
        Assert.Equal("Cancelar", clsLanguage.GetValue("CancelButton", "Cancel"))

        clsLanguage.GetInstance("English")
        Assert.Equal("Cancel", clsLanguage.GetValue("CancelButton", "x"))
    End Sub

    <Fact>
    Public Sub EveryKeyOfOneFileStandsInTheOther()
        Dim Keys = Function(name As String) IO.File.ReadAllLines(IO.Path.Combine(languageFolder, name & ".txt")).Select(Function(l) Split(l, "=")(0)).OrderBy(Function(k) k).ToList()
        Assert.Equal(Keys("English"), Keys("Spanish"))
    End Sub

End Class
