Module CRYPTAGE
    ''' <summary>
    ''' Returns the MD5 hash of the UTF-8 bytes as Base64, always 24 characters for the 16-byte
    ''' digest.
    ''' </summary>
    Public Function MD55(ByVal Texte As String) As String
        ' construit le service de cryptage MD5
        Dim CSP As New System.Security.Cryptography.MD5CryptoServiceProvider
        ' conversion string en tableau de byte
        Dim ByteSource() As Byte = System.Text.Encoding.UTF8.GetBytes(Texte)
        ' encodage du tableau de byte
        Dim ByteHash() As Byte = CSP.ComputeHash(ByteSource)
        ' libérer les ressources du service 
        CSP.Clear()
        ' renvoie l'équivalent base64 en string
        Return Convert.ToBase64String(ByteHash)
    End Function
End Module
