''' <summary>
''' The licence text's encoding: RC4 over the text's characters with the library's fixed
''' passphrase, then each character as two hex digits so that the customer can type it.
''' </summary>
Public Class RC4

    ' The licence format's fixed passphrase; a licence only decodes with the same one.
    Private Const Passphrase As String = "slC licence RC4 key"

    ''' <summary>RC4 stream cipher over the characters of text; Crypt of Crypt gives text back.</summary>
    Public Function Crypt(ByVal text As String) As String
        Dim s(255) As Integer
        Dim i As Integer
        Dim j As Integer
        Dim tmp As Integer
        Dim result As New System.Text.StringBuilder(text.Length)

        ' Key schedule.
        For i = 0 To 255
            s(i) = i
        Next
        j = 0
        For i = 0 To 255
            j = (j + s(i) + AscW(Passphrase.Chars(i Mod Passphrase.Length))) Mod 256
            tmp = s(i) : s(i) = s(j) : s(j) = tmp
        Next

        ' Generator: each character is xored with the next key byte.
        i = 0
        j = 0
        For Each c As Char In text
            i = (i + 1) Mod 256
            j = (j + s(i)) Mod 256
            tmp = s(i) : s(i) = s(j) : s(j) = tmp
            result.Append(ChrW(AscW(c) Xor s((s(i) + s(j)) Mod 256)))
        Next

        Return result.ToString()
    End Function

    ''' <summary>Each character of text as two hex digits.</summary>
    Public Function Clarify(ByVal text As String) As String
        Dim result As New System.Text.StringBuilder(text.Length * 2)

        For Each c As Char In text
            result.Append(AscW(c).ToString("X2"))
        Next

        Return result.ToString()
    End Function

    ''' <summary>Undoes Clarify.</summary>
    Public Function Obscure(ByVal text As String) As String
        Dim result As New System.Text.StringBuilder(text.Length \ 2)
        Dim i As Integer

        For i = 0 To text.Length - 2 Step 2
            result.Append(ChrW(Convert.ToInt32(text.Substring(i, 2), 16)))
        Next

        Return result.ToString()
    End Function

    ''' <summary>Rotates key left by n characters.</summary>
    Public Function Scramble(ByVal key As String, ByVal n As Integer) As String
        Dim shift As Integer

        If key.Length = 0 Then
            Return key
        End If
        shift = ((n Mod key.Length) + key.Length) Mod key.Length

        Return key.Substring(shift) & key.Substring(0, shift)
    End Function

    ''' <summary>Undoes Scramble.</summary>
    Public Function Unscramble(ByVal key As String, ByVal n As Integer) As String
        If key.Length = 0 Then
            Return key
        End If

        Return Scramble(key, key.Length - (n Mod key.Length))
    End Function

End Class
