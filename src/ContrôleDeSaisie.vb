Module ContrôleDeSaisieAlphanumériqueASCII
    ''' <summary>
    ''' Keeps only the ASCII letters and digits of the text, in their order: spaces, dashes and
    ''' any other character are dropped, e.g. "ab-12 c" gives "ab12c".
    ''' </summary>
    Public Function CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES(ByVal TEXTE As String) As String
        Dim RESULTAT As New System.Text.StringBuilder
        If TEXTE Is Nothing Then Return ""
        For Each C As Char In TEXTE
            If (C >= "A"c And C <= "Z"c) Or (C >= "a"c And C <= "z"c) Or (C >= "0"c And C <= "9"c) Then RESULTAT.Append(C)
        Next
        Return RESULTAT.ToString
    End Function
End Module

Module ContrôleDeSaisieNumérique
    ''' <summary>
    ''' Lets through a key press only when the text it makes can still be read as a number:
    ''' digits, one decimal separator (the point or the comma is taken as the separator of the
    ''' settings), a leading minus sign, and the control keys such as Backspace.
    ''' </summary>
    Public Sub SAISIE_DOUBLE(ByVal sender As Object, ByVal e As KeyPressEventArgs, ByVal ZONE As TextBox)
        If Char.IsControl(e.KeyChar) Or Char.IsDigit(e.KeyChar) Then Exit Sub
        Dim SEPARATEUR As String = My.Settings.lblSeparateurDecimal
        If SEPARATEUR = "" Then SEPARATEUR = "."
        If e.KeyChar = "."c Or e.KeyChar = ","c Then
            e.KeyChar = SEPARATEUR(0)
            If ZONE.Text.Remove(ZONE.SelectionStart, ZONE.SelectionLength).Contains(SEPARATEUR) Then e.Handled = True
        ElseIf e.KeyChar = "-"c Then
            If ZONE.SelectionStart <> 0 Or ZONE.Text.Remove(ZONE.SelectionStart, ZONE.SelectionLength).Contains("-") Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
End Module
