' Reports whether the CommonFiles and Path values both exist under a fixed Crystal Reports key in
' HKEY_LOCAL_MACHINE.
Imports System.Windows.Forms
Module Crystal_Détect
    Public Function CRYSTAL_EXIST() As Boolean
        Dim b As Boolean = False
        Dim Env As String
        Dim Chemin As String
        Dim entree_Registre_Env As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Business Objects\10.5\Crystal Reports"
        Env = My.Computer.Registry.GetValue(entree_Registre_Env & "\", "CommonFiles", Nothing)
        Chemin = My.Computer.Registry.GetValue(entree_Registre_Env & "\", "Path", Nothing)
        ' If either value is missing, the result is False, and And evaluates both comparisons.
        If Env <> Nothing And Chemin <> Nothing Then
            b = True
        Else
            b = False
        End If
        Return b
    End Function
End Module
