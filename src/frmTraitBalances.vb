Public Class frmTraitBalances
    Public BALANCE_EN_COURS As String = "N"

    Public Sub txtNumDéclar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumDéclar.TextChanged
    End Sub

    Public Sub PARCOURIR_BALANCES_VERIFIER_COMPTES_NON_AFFECTES(ByVal PATH_MDB As String, ByVal DOSSIER As String, ByVal EXERCICE As String, ByVal DECLARATION_ID As String, ByVal BAL_N_OU_N_1 As String)
    End Sub

    Public Sub INITIALISER_DATASET_GRILLE_BALANCE(ByVal PATH_MDB As String, ByVal DOSSIER As String, ByVal EXERCICE As String, ByVal DECLARATION_ID As String, ByVal BAL_N_OU_N_1 As String)
    End Sub

    Public Sub INITIALISER_DATASET_GRILLE_BALANCE_TRAITEE(ByVal PATH_MDB As String, ByVal DOSSIER As String, ByVal EXERCICE As String, ByVal DECLARATION_ID As String, ByVal BAL_N_OU_N_1 As String)
    End Sub
End Class
