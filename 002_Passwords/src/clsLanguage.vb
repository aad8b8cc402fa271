''' <summary>
''' The texts of the chosen language, read from lang/&lt;name&gt;.txt: UTF-8, one Key=Value a line.
''' </summary>
Public Class clsLanguage

    Private Shared Instance As clsLanguage
    Private Texts As New Dictionary(Of String, String)

    Public Shared ReadOnly Property IsLoaded As Boolean
        Get
            Return Not IsNothing(Instance)
        End Get
    End Property

    ' A name with no file leaves the loaded language as it was.
    Public Shared Function GetInstance(ByVal name As String) As clsLanguage
        Dim archivo As String = IO.Path.Combine(languageFolder, name & ".txt")
        If Not IO.File.Exists(archivo) Then Return Instance
        Dim lang As New clsLanguage
        For Each linea As String In IO.File.ReadAllLines(archivo, System.Text.Encoding.UTF8)
            Dim i As Integer = InStr(linea, "=")
            If i > 1 Then lang.Texts(Left(linea, i - 1)) = Mid(linea, i + 1)
        Next
        Instance = lang
        Return Instance
    End Function

    Public Shared Function GetValue(ByVal key As String, ByVal defaultValue As String) As String
        If IsLoaded AndAlso Instance.Texts.ContainsKey(key) Then Return Instance.Texts(key)
        Return defaultValue
    End Function

End Class
