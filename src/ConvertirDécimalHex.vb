''' <summary>
''' Converts a positive Long to its uppercase hexadecimal string by repeated division by 16.
''' </summary>
Module ConvertirDécimal
    Public Function conv_dec_hex(ByVal dec As Long) As String
        Dim hex As String
        Dim reste As Double
        Dim resultat As String = ""
        While dec > 0
            ' Quotient by 16, with dec minus 16 times it as the current digit: 255 gives quotient
            ' 15 and digit 15 ("F"), then 15 gives 0 and "F", so the result is "FF".
            reste = Int(dec / 16)
            If dec - (reste * 16) = 10 Then
                resultat = "A"
            ElseIf dec - (reste * 16) = 11 Then
                resultat = "B"
            ElseIf dec - (reste * 16) = 12 Then
                resultat = "C"
            ElseIf dec - (reste * 16) = 13 Then
                resultat = "D"
            ElseIf dec - (reste * 16) = 14 Then
                resultat = "E"
            ElseIf dec - (reste * 16) = 15 Then
                resultat = "F"
            Else
                resultat = CStr(dec - (reste * 16))
            End If
            ' Digits come out least significant first, so each one is prepended.
            hex = resultat & hex
            dec = reste
            resultat = ""
        End While
        ' Zero or negative input skips the loop and returns Nothing.
        Return hex
    End Function
End Module
