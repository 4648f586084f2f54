''' <summary>
''' Decodes a licence made by the generator, so that it can check itself.
''' </summary>
Public Class cLicMgrTest

    ''' <summary>
    ''' Gives back the machine key that licence was made from: the clear licence is
    ''' scrambled key ¤ postes ¤ caisses ¤ resale option.
    ''' </summary>
    Public Function DecodeLicence(ByVal licence As String) As String
        Dim myCrypte As New RC4
        Dim fields() As String

        fields = myCrypte.Crypt(myCrypte.Obscure(licence)).Split("¤"c)

        Return myCrypte.Unscramble(fields(0), CInt(fields(1)) * CInt(fields(2)))
    End Function

End Class
