' Encodages du programme : la clef d'authentification et le mot de passe gardés dans My.Settings
' (CrypterCle), le fichier de sauvegarde msxwnet32.dll (Crypter, avec la clef cryptée), et les
' données mises dans l'adresse des requêtes au site (Net_Crypte, que le site décode avec
' Net_DeCrypte). Chaque résultat n'est fait que de chiffres hexadécimaux : il passe dans un
' fichier texte comme dans une adresse.
Public Module Cryptage

    Private Const Graine As Integer = 173

    Public Function CrypterCle(ByVal texte As String) As String
        Return Crypter(texte, "TheTurtle")
    End Function

    Public Function DeCrypterCle(ByVal texte As String) As String
        Return DeCrypter(texte, "TheTurtle")
    End Function

    ''' <summary>Chaque caractère, mêlé à la clef et à sa place, devient quatre chiffres hexadécimaux.</summary>
    Public Function Crypter(ByVal texte As String, ByVal cle As String) As String
        Dim resultat As New Text.StringBuilder
        For i As Integer = 0 To Len(texte) - 1
            resultat.Append(Hex(AscW(texte(i)) Xor Masque(cle, i)).PadLeft(4, "0"c))
        Next
        Return resultat.ToString
    End Function

    ''' <summary>L'inverse de Crypter ; un texte qui n'en vient pas donne "".</summary>
    Public Function DeCrypter(ByVal texte As String, ByVal cle As String) As String
        Dim resultat As New Text.StringBuilder
        Dim code As Integer
        For i As Integer = 0 To Len(texte) \ 4 - 1
            If Not Integer.TryParse(texte.Substring(i * 4, 4), Globalization.NumberStyles.AllowHexSpecifier, Nothing, code) Then Return ""
            resultat.Append(ChrW(code Xor Masque(cle, i)))
        Next
        Return resultat.ToString
    End Function

    Public Function Net_Crypte(ByVal texte As String) As String
        Return Crypter(texte, "Net")
    End Function

    Public Function Net_DeCrypte(ByVal texte As String) As String
        Return DeCrypter(texte, "Net")
    End Function

    Private Function Masque(ByVal cle As String, ByVal position As Integer) As Integer
        Dim valeur As Integer = (Graine * (position + 1)) And &HFF
        If Len(cle) > 0 Then valeur = valeur Xor AscW(cle(position Mod Len(cle)))
        Return valeur
    End Function

End Module
