Imports BrileVan.ConnexionBDD

''' <summary>
''' Balance screen of one declaration. It shows the balance of the year chosen (BALANCE_EN_COURS)
''' beside its allocation to the tax-form lines, marks the accounts no rule has allocated, and
''' opens the import, the comparison, the allocation rules and the copy from another declaration.
''' </summary>
Public Class frmTraitBalances
#Region "VARIABLES"

#Region "DataSet/DataTable/DataRow"
    Dim DTS_BALANCE As DataSet
    Dim DTS_BALANCE_TRAITEE As DataSet
    Dim DTS_DECLARATIONS As DataSet

    Dim DTT_DECLARATIONS As DataTable

    Dim DTR_DECLARATIONS As DataRow
#End Region

#Region "Constantes"
    Const TABLE_DECLARATIONS As String = "_003_DECLARATIONS"
    Const TABLE_BALANCE As String = "_005_BALANCES"
    Const TABLE_BALANCE_TRAITEE As String = "_006_BALANCES_AFFECTEES"
#End Region

#Region "AUTRES"
    ''' <summary>
    ''' "N", "N_1" or "N_2": the balance shown, the one the import and the copy write, and the one
    ''' frmParamétrage refreshes after applying its rules.
    ''' </summary>
    Public BALANCE_EN_COURS As String = "N"
    ''' <summary>
    ''' The accounts of the balance shown that no rule has allocated.
    ''' </summary>
    Dim NON_AFFECTES As New List(Of String)
#End Region
#End Region

#Region "DEBUT FORMULAIRE"
    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmTraitBalances_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.MdiParent = frmPrincipal
        Me.CenterToParent()
        Me.CancelButton = btnAnnuler

        ' Checking the option shows the grids through optBalance_CheckedChanged, so their columns
        ' exist before the first declaration is chosen.
        Select Case BALANCE_EN_COURS
            Case "N_1"
                optBalanceN_1.Checked = True
            Case "N_2"
                optBalanceN_2.Checked = True
            Case Else
                optBalanceN.Checked = True
        End Select

        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnImporter)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnComparer)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnParamétrer)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnDupliquer)

        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnImporter.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnImporter.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnComparer.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnComparer.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnParamétrer.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnParamétrer.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnDupliquer.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnDupliquer.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub

    Private Sub btnAnnuler_Click(sender As Object, e As EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub
#End Region

#Region "LORSQUE J'APPUIE SUR LE BOUTON AYANT PK F4 POUR RECHERCHE DECLAR"
    Private Sub btnRechercheDéclar_Click(sender As Object, e As EventArgs) Handles btnRechercheDéclar.Click
        LANCER_FORMULAIRE_CHOIX()

    End Sub
    Private Sub LANCER_FORMULAIRE_CHOIX()
        frmListeChoix.TABLE = "_003_DECLARATIONS"
        frmListeChoix.FORMULAIRE_DEMANDEUR = "BALANCE"
        frmListeChoix.txtFiltre.Text = txtNumDéclar.Text
        frmListeChoix.Show()

    End Sub
    Private Sub txtNumDéclar_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumDéclar.KeyDown
        If e.KeyCode = Keys.F4 Then
            LANCER_FORMULAIRE_CHOIX()

        End If
    End Sub
#End Region

#Region "LORSQUE L'UTILISATEUR TAPE LE FICHIER DECLARATION EN DUR"
    ''' <summary>
    ''' Public because frmImportBalances and frmDupliquer call it with Nothing to refresh this
    ''' screen once they have written a balance.
    ''' </summary>
    Public Sub txtNumDéclar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumDéclar.TextChanged
        METTRE_A_JOUR_LES_DEUX_AUTRES_CHAMPS()

    End Sub

    ''' <summary>
    ''' Only the option being checked refreshes, so one change of year refreshes once.
    ''' </summary>
    Private Sub optBalance_CheckedChanged(sender As Object, e As EventArgs) Handles optBalanceN.CheckedChanged, optBalanceN_1.CheckedChanged, optBalanceN_2.CheckedChanged
        If Not CType(sender, RadioButton).Checked Then Exit Sub

        If optBalanceN_1.Checked Then
            BALANCE_EN_COURS = "N_1"
        ElseIf optBalanceN_2.Checked Then
            BALANCE_EN_COURS = "N_2"
        Else
            BALANCE_EN_COURS = "N"
        End If
        METTRE_A_JOUR_LES_DEUX_AUTRES_CHAMPS()

    End Sub
#End Region

#Region "METTRE A JOUR LES TROIS AUTRES CHAMPS CONNEXES"
    ''' <summary>
    ''' Buttons and grids follow whether the typed id exists for the current dossier and exercise.
    ''' For an existing declaration the allocated flag of the year shown is checked again, since an
    ''' import or a copy may have brought accounts that no rule has allocated yet.
    ''' </summary>
    Private Sub METTRE_A_JOUR_LES_DEUX_AUTRES_CHAMPS()

        DTS_DECLARATIONS = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE_DECLARATIONS, _
                                            "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                            "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, _
                                            "DECL_ID", "=", txtNumDéclar.Text)

        DTT_DECLARATIONS = DTS_DECLARATIONS.Tables(TABLE_DECLARATIONS)

        If DTT_DECLARATIONS.Rows.Count > 0 Then
            cmbTypeDépôt.Text = DTT_DECLARATIONS.Rows(0)("DECL_TYPE_ACTE")
            cmbNatureDépôt.Text = DTT_DECLARATIONS.Rows(0)("DECL_NATURE_ACTE")
            picDeclarationGood.Visible = True
            picDeclarationError.Visible = False
            btnImporter.Enabled = True
            btnComparer.Enabled = True
            btnParamétrer.Enabled = True
            btnDupliquer.Enabled = True

            PARCOURIR_BALANCES_VERIFIER_COMPTES_NON_AFFECTES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, _
                                                             My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, BALANCE_EN_COURS)
        Else
            cmbTypeDépôt.Text = ""
            cmbNatureDépôt.Text = ""
            picDeclarationGood.Visible = False
            picDeclarationError.Visible = True
            btnImporter.Enabled = False
            btnComparer.Enabled = False
            btnParamétrer.Enabled = False
            btnDupliquer.Enabled = False

        End If

        ' With an unknown id the grids are bound to that filter, which clears the previous
        ' declaration's rows.
        INITIALISER_DATASET_GRILLE_BALANCE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, _
                                           My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, BALANCE_EN_COURS)
        INITIALISER_DATASET_GRILLE_BALANCE_TRAITEE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, _
                                                   My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, BALANCE_EN_COURS)
    End Sub
#End Region

#Region "INITIALISER LES DATASETS DES GRILLES DE BALANCE"
    ''' <summary>
    ''' The balance of one year, from _005_BALANCES, by account number. The accounts with neither
    ''' allocated flag set are shown in red and counted in lblComptesNonAffectés.
    ''' </summary>
    Public Sub INITIALISER_DATASET_GRILLE_BALANCE(ByVal PATH_MDB As String, ByVal DOSSIER As String, ByVal EXERCICE As String, ByVal DECLARATION_ID As String, ByVal BAL_N_OU_N_1 As String)

        DTS_BALANCE = ConnexionBDD.DTS_ORDERBY(PATH_MDB, TABLE_BALANCE, _
                                               "BAL_DOSSIER", "=", DOSSIER, _
                                               "BAL_EXERCICE", "=", EXERCICE, _
                                               "BAL_DECLAR_ID", "=", DECLARATION_ID, _
                                               "BAL_N_OU_N_1", "=", BAL_N_OU_N_1, , , , , , , , , , "BAL_COMPTE_ID", "ASC")
        ' Read before binding: the colouring in dtgvBalance_DataBindingComplete uses it.
        NON_AFFECTES = COMPTES_NON_AFFECTES(DTS_BALANCE.Tables(TABLE_BALANCE))

        Select Case True
            Case DTS_BALANCE.Tables(TABLE_BALANCE).Rows.Count = 0
                lblComptesNonAffectés.Text = ""
            Case NON_AFFECTES.Count = 0
                lblComptesNonAffectés.ForeColor = Color.Blue
                lblComptesNonAffectés.Text = "Tous les comptes de cette balance sont affectés."
            Case Else
                lblComptesNonAffectés.ForeColor = Color.Red
                lblComptesNonAffectés.Text = NON_AFFECTES.Count & " compte(s) non affecté(s), en rouge dans la balance."
        End Select

        With dtgvBalance
            .AutoGenerateColumns = True
            .DataSource = DTS_BALANCE
            .DataMember = TABLE_BALANCE
        End With
    End Sub

    ''' <summary>
    ''' The grid makes its columns and rows again each time it is bound, shown or sorted, so they
    ''' are formatted here, after each of these. Columns by position, in the table's order: 0 to 3
    ''' only repeat the filters.
    ''' </summary>
    Private Sub dtgvBalance_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dtgvBalance.DataBindingComplete
        If dtgvBalance.Columns.Count < 11 Then Exit Sub

        Mise_En_forme_Grille.MISE_EN_FORME_GRILLEE(dtgvBalance)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalance.Columns(0), False, "Dossier", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalance.Columns(1), False, "Exercice", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalance.Columns(2), False, "Déclaration ID", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalance.Columns(3), False, "N / N-1", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalance.Columns(4), True, "Num. Compte", 90, True, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalance.Columns(5), True, "Intitulé", 200, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalance.Columns(6), True, "Débit", 100, True, 3)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalance.Columns(7), True, "Crédit", 100, True, 3)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalance.Columns(8), False, "Débit Affecté", 50, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalance.Columns(9), False, "Crédit Affecté", 50, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalance.Columns(10), False, "ID", 50, False, 1)
        dtgvBalance.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dtgvBalance.Columns(6).DefaultCellStyle.Format = "0.000"
        dtgvBalance.Columns(7).DefaultCellStyle.Format = "0.000"

        For Each LIGNE As DataGridViewRow In dtgvBalance.Rows
            If NON_AFFECTES.Contains(LIGNE.Cells(4).Value.ToString) Then LIGNE.DefaultCellStyle.ForeColor = Color.Red
        Next
    End Sub

    ''' <summary>
    ''' The allocated balance of one year, from _006_BALANCES_AFFECTEES: one row for each account and
    ''' each rule that allocated it, with the line, the column and the signed amount.
    ''' </summary>
    Public Sub INITIALISER_DATASET_GRILLE_BALANCE_TRAITEE(ByVal PATH_MDB As String, ByVal DOSSIER As String, ByVal EXERCICE As String, ByVal DECLARATION_ID As String, ByVal BAL_N_OU_N_1 As String)

        DTS_BALANCE_TRAITEE = ConnexionBDD.DTS_ORDERBY(PATH_MDB, TABLE_BALANCE_TRAITEE, _
                                                       "BAL_DOSSIER", "=", DOSSIER, _
                                                       "BAL_EXERCICE", "=", EXERCICE, _
                                                       "BAL_DECLAR_ID", "=", DECLARATION_ID, _
                                                       "BAL_N_OU_N_1", "=", BAL_N_OU_N_1, , , , , , , , , , "BAL_COMPTE_ID", "ASC")

        With dtgvBalanceTraitée
            .AutoGenerateColumns = True
            .DataSource = DTS_BALANCE_TRAITEE
            .DataMember = TABLE_BALANCE_TRAITEE
        End With
    End Sub

    ''' <summary>
    ''' The same positions as frmDétailsDuMontant reads: 0 = BAL_DOSSIER ... 12 =
    ''' BAL_PARAMETRAGE_ID, then the key.
    ''' </summary>
    Private Sub dtgvBalanceTraitée_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dtgvBalanceTraitée.DataBindingComplete
        If dtgvBalanceTraitée.Columns.Count < 14 Then Exit Sub

        Mise_En_forme_Grille.MISE_EN_FORME_GRILLEE(dtgvBalanceTraitée)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(0), False, "Dossier", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(1), False, "Exercice", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(2), False, "Déclaration ID", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(3), False, "N / N-1", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(4), True, "Code Liasse", 90, True, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(5), True, "Libellé Liasse", 150, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(6), True, "Colonne", 60, True, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(7), True, "Num. Compte", 90, True, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(8), False, "Intitulé", 150, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(9), False, "Débit", 100, False, 3)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(10), False, "Crédit", 100, False, 3)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(11), True, "Montant Affecté", 100, True, 3)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(12), True, "Paramétrage", 70, True, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvBalanceTraitée.Columns(13), False, "ID", 50, False, 1)
        dtgvBalanceTraitée.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dtgvBalanceTraitée.Columns(11).DefaultCellStyle.Format = "0.000"
    End Sub
#End Region

#Region "COMPTES NON AFFECTES"
    ''' <summary>
    ''' Does every account of that balance have an allocated flag set? The answer is saved in the
    ''' declaration's allocated flag for that year. A balance with no account is not allocated.
    ''' </summary>
    Public Sub PARCOURIR_BALANCES_VERIFIER_COMPTES_NON_AFFECTES(ByVal PATH_MDB As String, ByVal DOSSIER As String, ByVal EXERCICE As String, ByVal DECLARATION_ID As String, ByVal BAL_N_OU_N_1 As String)

        Dim DTT_BALANCE As DataTable = ConnexionBDD.DTS(PATH_MDB, TABLE_BALANCE, _
                                                       "BAL_DOSSIER", "=", DOSSIER, _
                                                       "BAL_EXERCICE", "=", EXERCICE, _
                                                       "BAL_DECLAR_ID", "=", DECLARATION_ID, _
                                                       "BAL_N_OU_N_1", "=", BAL_N_OU_N_1).Tables(TABLE_BALANCE)
        Dim BALANCE_AFFECTEE As Boolean = DTT_BALANCE.Rows.Count > 0 AndAlso COMPTES_NON_AFFECTES(DTT_BALANCE).Count = 0

        Dim DTS_DECLARATION As DataSet = ConnexionBDD.DTS(PATH_MDB, TABLE_DECLARATIONS, _
                                                          "DECL_DOSSIER", "=", DOSSIER, _
                                                          "DECL_EXERCICE", "=", EXERCICE, _
                                                          "DECL_ID", "=", DECLARATION_ID)
        Dim DTT_DECLARATION As DataTable = DTS_DECLARATION.Tables(TABLE_DECLARATIONS)
        ' As for the imported flags, only exactly one declaration is updated.
        If DTT_DECLARATION.Rows.Count <> 1 Then Exit Sub

        DTR_DECLARATIONS = DTT_DECLARATION.Rows(0)
        Select Case BAL_N_OU_N_1
            Case "N"
                DTR_DECLARATIONS("DECL_BALANCE_N_AFFECTEE") = BALANCE_AFFECTEE
            Case "N_1"
                DTR_DECLARATIONS("DECL_BALANCE_N_1_AFFECTEE") = BALANCE_AFFECTEE
            Case "N_2"
                DTR_DECLARATIONS("DECL_BALANCE_N_2_AFFECTEE") = BALANCE_AFFECTEE
        End Select

        ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(DTR_DECLARATIONS, DTS_DECLARATION, DTT_DECLARATION, PATH_MDB, TABLE_DECLARATIONS)
    End Sub

    ''' <summary>
    ''' The accounts of those balance rows whose debit and credit allocated flags are both unset:
    ''' frmParamétrage sets them when it applies a rule, an import or a copy leaves them at 0.
    ''' </summary>
    Private Function COMPTES_NON_AFFECTES(ByVal DTT_BALANCE As DataTable) As List(Of String)

        Dim NON_AFFECTES As New List(Of String)

        For Each DTR As DataRow In DTT_BALANCE.Rows
            If Not CBool(DTR("BAL_DEB_AFFECTE")) AndAlso Not CBool(DTR("BAL_CRD_AFFECTE")) Then NON_AFFECTES.Add(DTR("BAL_COMPTE_ID").ToString)
        Next

        Return NON_AFFECTES
    End Function
#End Region

#Region "IMPORTER UNE BALANCE"
    Private Sub btnImporter_Click(sender As Object, e As EventArgs) Handles btnImporter.Click
        frmImportBalances.DECLARATION_ID = txtNumDéclar.Text
        frmImportBalances.BAL_N_OU_N_1 = BALANCE_EN_COURS
        frmImportBalances.Show()
    End Sub
#End Region

#Region "COMPARER LES BALANCES N / N-1 / N-2"
    Private Sub btnComparer_Click(sender As Object, e As EventArgs) Handles btnComparer.Click
        ' Closing first makes the next access create a new default instance, whose Load reads the
        ' filters set below.
        frmBalancesComparees.Close()

        frmBalancesComparees._STE_ID_FILTRE = My.Settings.lblCodeDossier
        frmBalancesComparees._EXERCICE_FILTRE = My.Settings.lblExercice_En_Cours
        frmBalancesComparees._DECLARATION_FILTRE = txtNumDéclar.Text
        frmBalancesComparees.Show()
    End Sub
#End Region

#Region "REGLES D'AFFECTATION DU COMPTE CHOISI"
    Private Sub btnParamétrer_Click(sender As Object, e As EventArgs) Handles btnParamétrer.Click
        OUVRIR_PARAMETRAGE()
    End Sub

    Private Sub dtgvBalance_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgvBalance.CellDoubleClick
        OUVRIR_PARAMETRAGE()
    End Sub

    ''' <summary>
    ''' Needs a current row: with an empty balance nothing opens. Setting the account number makes
    ''' frmParamétrage look up the rules that govern it.
    ''' </summary>
    Private Sub OUVRIR_PARAMETRAGE()
        If dtgvBalance.CurrentRow Is Nothing Then Exit Sub

        frmParamétrage.DECLARATION_ID = txtNumDéclar.Text
        frmParamétrage.txtLibellé.Text = dtgvBalance.CurrentRow.Cells(5).Value.ToString
        frmParamétrage.txtNumCompte.Text = dtgvBalance.CurrentRow.Cells(4).Value.ToString
        frmParamétrage.Show()
    End Sub
#End Region

#Region "DUPLIQUER UNE BALANCE"
    Private Sub btnDupliquer_Click(sender As Object, e As EventArgs) Handles btnDupliquer.Click
        frmDupliquer.OBJET = "BALANCE"
        frmDupliquer.ANNEE_N = BALANCE_EN_COURS
        frmDupliquer.DOSSIER_DESTINATION = My.Settings.lblCodeDossier
        frmDupliquer.EXERCICE_DESTINATION = My.Settings.lblExercice_En_Cours
        frmDupliquer.DECLARATION_DESTINATION = txtNumDéclar.Text
        frmDupliquer.Show()

    End Sub
#End Region

End Class
