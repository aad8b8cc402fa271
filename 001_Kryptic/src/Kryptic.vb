Imports System
Imports Microsoft.VisualBasic

Public Class Kryptic
    'Entre0Y15 recibe un numero y lo devuelve entre 0 y 15.
    Private Function Entre0Y15(ByVal num As Long) As Integer
        Do While num < 0 Or num > 15
            If num > 15 Then num -= 16
            If num < 0 Then num += 16
        Loop
        Return num
    End Function

    'Recibe un número y lo devuelve entre 0 y 255
    Private Function Entre0Y255(ByVal num As Long) As Integer
        Do While num < 0 Or num > 255
            If num > 255 Then num -= 256
            If num < 0 Then num += 256
        Loop
        Return num
    End Function

    'Recibe un número y lo devuelve entre 0 y 65535
    Private Function Entre0Y65535(ByVal num As Long) As Integer
        Do While num < 0 Or num > 65535
            If num > 65535 Then num -= 65536
            If num < 0 Then num += 65536
        Loop
        Return num
    End Function

    'Recibe un número y devuelve su representacion hexadecimal con el número par de caracteres.
    Private Function TwoDigitHex(ByVal num As Integer) As String
        Dim Hex As String
        Hex = Conversion.Hex(num) 'Convierte el numero a hexadecimal
        If Len(Hex) = 1 Then
            Hex = "0" + Hex
        End If
        Return Hex
    End Function

    'Recibe un número y devuelve su representación hexadecimal con 4 caracteres unicode
    Private Function FourDigitHex(ByVal num As Integer) As String
        Return Right("0000" + Conversion.Hex(num), 4)
    End Function

    'Forma la clave de encriptacion, recibe la palabra clave, 
    'y la reduce a un número que representa la clave para encriptar.
    Private Function FormarClave(ByVal palabra As String) As Long
        Dim i As Long, clave As Long
        clave = 0
        For i = 1 To Len(palabra)
            clave = Asc(Mid(palabra, i, 1))
        Next i
        Return clave
    End Function

    'Forma la clave de encriptacion en UTF8, recibe la palabra clave, 
    'y la reduce a un número que representa la clave para encriptar.
    Private Function FormarClaveUnicode(ByVal palabra As String) As Long
        Dim i As Long, clave As Long
        clave = 0
        For i = 1 To Len(palabra)
            clave = AscW(Mid(palabra, i, 1))
        Next i
        Return clave
    End Function

    'Método para encriptar texto normal. Codifica cada caracter en ascii
    'y devuelve el mensaje encriptado en hex.
    Public Function Encrypt(ByVal Text As String, ByVal Key As String) As String
        Dim clave As Long, cifrado As String, i As Long, j As Long, letra As Integer, llave As Integer, res As Integer
        clave = FormarClave(Key) 'Encuentra clave de encriptacion
        cifrado = ""
        j = 1
        'Para cada caracter del texto
        For i = 1 To Len(Text)
            letra = Asc(Mid(Text, i, 1)) 'ascii del caracter del texto
            llave = If(Len(Key) > 0, Asc(Mid(Key, j, 1)), 0) 'ascii del caracter de la llave
            j += 1 'Sigue de ciclo siguiente letra de la llave
            If j > Len(Key) Then j = 1 'Se dio la vuelta en la llave, empieza de nuevo 
            res = Entre0Y255(letra + llave + clave) 'Codifica el caracter
            cifrado += TwoDigitHex(res) 'Devuelve el numero de 2 digitos en HEX
        Next i
        Return cifrado
    End Function

    'Método para desencriptar texto cifrado en hex a normal, podría
    'accidentalmente imprimir caracteres fuera del rango que se considera imprimible.
    Public Function Decrypt(ByVal Text As String, ByVal Key As String) As String
        Dim clave As Long, cifrado As String, i As Long, j As Long, letra As Integer, llave As Integer, res As Integer
        clave = FormarClave(Key) 'Encuentra clave de encriptacion
        cifrado = ""
        j = 1
        'Para cada caracter del texto
        For i = 1 To Len(Text) Step 2
            'Descidifica el caracter
            res = Entre0Y255(Convert.ToInt32(Mid(Text, i, 2), 16) - If(Len(Key) > 0, Asc(Mid(Key, j, 1)), 0) - clave)
            j += 1 'Sigue de ciclo siguiente letra de la llave
            If j > Len(Key) Then j = 1 'Se dio la vuelta en la llave, empieza de nuevo 
            cifrado += Chr(res) 'Devuelve el caracter desencriptado
        Next i
        Return cifrado
    End Function

    'Método para encriptar texto en HEX. Codifica cada digito HEX
    'y devuelve el mensaje encriptado en HEX.
    Public Function EncryptHex(ByVal Text As String, ByVal Key As String) As String
        Dim clave As Long, cifrado As String, i As Long, j As Long, letra As Integer, llave As Integer, res As Integer
        clave = FormarClave(Key) 'Encuentra clave de encriptacion
        cifrado = ""
        j = 1
        'Para cada caracter del texto
        For i = 1 To Len(Text)
            letra = Convert.ToInt32(Mid(Text, i, 1), 16) 'valor del digito HEX del texto
            llave = If(Len(Key) > 0, Asc(Mid(Key, j, 1)), 0) 'ascii del caracter de la llave
            j += 1 'Sigue de ciclo siguiente letra de la llave
            If j > Len(Key) Then j = 1 'Se dio la vuelta en la llave, empieza de nuevo 
            res = Entre0Y15(letra + llave + clave) 'Codifica el caracter
            cifrado += Conversion.Hex(res) 'Devuelve el numero en HEX
        Next i
        Return cifrado
    End Function

    'Método para desencriptar texto cifrado en hex, devuelve el resultado en hex.
    Public Function DecryptHex(ByVal Text As String, ByVal Key As String) As String
        Dim clave As Long, cifrado As String, i As Long, j As Long, letra As Integer, llave As Integer, res As Integer
        clave = FormarClave(Key) 'Encuentra clave de encriptacion
        cifrado = ""
        j = 1
        'Para cada caracter del texto
        For i = 1 To Len(Text)
            res = Entre0Y15(Convert.ToInt32(Mid(Text, i, 1), 16) - If(Len(Key) > 0, Asc(Mid(Key, j, 1)), 0) - clave)
            j += 1 'Sigue de ciclo siguiente letra de la llave
            If j > Len(Key) Then j = 1 'Se dio la vuelta en la llave, empieza de nuevo 
            cifrado += Conversion.Hex(res)
        Next i
        Return cifrado
    End Function

    'Método para encriptar texto normal usando AscW, encriptando un total de 65535 caracteres posibles
    Public Function EncryptUTF8(ByVal Text As String, ByVal Key As String) As String
        Dim clave As Long, cifrado As String, i As Long, j As Long, letra As Integer, llave As Integer, res As Integer
        clave = FormarClaveUnicode(Key) 'Encuentra clave de encriptacion
        cifrado = ""
        j = 1
        'Para cada caracter del texto
        For i = 1 To Len(Text)
            letra = AscW(Mid(Text, i, 1)) 'codigo del caracter del texto
            llave = If(Len(Key) > 0, AscW(Mid(Key, j, 1)), 0) 'codigo del caracter de la llave
            j += 1 'Sigue de ciclo siguiente letra de la llave
            If j > Len(Key) Then j = 1 'Se dio la vuelta en la llave, empieza de nuevo 
            res = Entre0Y65535(letra + llave + clave) 'Codifica el caracter
            cifrado += FourDigitHex(res) 'Devuelve el numero en 4 digitos HEX
        Next i
        Return cifrado
    End Function

    'Desencripta texto codificado en HEX en UTF8
    Public Function DecryptUTF8(ByVal Text As String, ByVal Key As String) As String
        Dim clave As Long, cifrado As String, i As Long, j As Long, letra As Integer, llave As Integer, res As Integer
        clave = FormarClaveUnicode(Key) 'Encuentra clave de encriptacion
        cifrado = ""
        j = 1
        'Para cada caracter del texto 
        For i = 1 To Len(Text) Step 4
            'Descidifica el caracter
            res = Entre0Y65535(Convert.ToInt32(Mid(Text, i, 4), 16) - If(Len(Key) > 0, AscW(Mid(Key, j, 1)), 0) - clave)
            j += 1 'Sigue de ciclo siguiente letra de la llave
            If j > Len(Key) Then j = 1 'Se dio la vuelta en la llave, empieza de nuevo 
            cifrado += ChrW(res) 'Devuelve el caracter desencriptado
        Next i
        Return cifrado
    End Function
End Class
