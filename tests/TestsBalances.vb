' Drives the balances screens end to end, each test on its own new database: the field below
' builds the file, the constructor seeds dossier S01 with exercises 2018 and 2019 and declarations
' D0 and D1, then opens the main window and sets the settings that choosing that dossier leaves.
' Tests click menus and buttons, answer message boxes through REPONDRE_AUX_MESSAGES and call
' PATIENTER after each click so pending events run before any assertion. Results are checked in
' the grids and by reading the file directly with LIRE_BDD. ECRAN_IMPORT needs the screen that
' ECRAN_BALANCES returns, and Dispose closes every form so the next test gets new ones.
Imports BrileVan

''' <summary>
''' Les balances : l'écran frmTraitBalances et les travaux qu'il joint (import d'une balance collée,
''' comparaison N / N-1 / N-2, règles d'affectation, copie depuis une autre déclaration), puis les
''' règles sur lesquelles ils reposent (l'audit des lignes collées, les comptes que choisissent les
''' initiales d'une règle).
''' </summary>
Public Class TestsBalances
    Implements IDisposable

    ''' <summary>
    ''' A field initializer runs before the constructor body, so the file exists and
    ''' REGLAGES.lblPathMDB points at it before any form is opened.
    ''' </summary>
    Private ReadOnly CHEMIN As String = BDD_DE_TEST()

    ''' <summary>
    ''' Un dossier, deux exercices et leurs déclarations ; la fenêtre principale ouverte, puis l'état
    ''' qu'a le programme une fois le dossier S01 et l'exercice 2019 choisis (après la licence).
    ''' </summary>
    Public Sub New()
        ' LIRE_BDD serves here only to execute: the several INSERT statements go as one text and
        ' the scalar it returns is ignored.
        LIRE_BDD(CHEMIN, "INSERT INTO _001_SOCIETES (STE_ID, STE_RAISON) VALUES ('S01', 'Société Une');" &
                         "INSERT INTO _002_EXERCICES (EXE_DOSSIER, EXE_EXERCICE) VALUES ('S01', '2018'), ('S01', '2019');" &
                         "INSERT INTO _003_DECLARATIONS (DECL_DOSSIER, DECL_EXERCICE, DECL_ID, DECL_TYPE_ACTE, DECL_NATURE_ACTE) VALUES " &
                         "('S01', '2018', 'D0', '0 - Spontané', 'D - Définitif'), ('S01', '2019', 'D1', '0 - Spontané', 'D - Définitif')")
        ' Le journal d'import est écrit dans le dossier que pose l'installation.
        IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Quanelor Consult", "Quanelor Liasse"))
        ' The window is shown inside REPONDRE_AUX_MESSAGES so that a message box opened while it
        ' loads is clicked instead of blocking the test.
        REPONDRE_AUX_MESSAGES(Sub()
                                  FORMULAIRES.frmPrincipal.Show()
                                  PATIENTER()
                              End Sub)
        ' These are written after the window is up, and the Traitements menu is enabled by hand,
        ' because no dossier or exercise is chosen through the screens.
        REGLAGES.lblCodeDossier = "S01"
        REGLAGES.lblRaisonDossier = "Société Une"
        REGLAGES.lblExercice_En_Cours = "2019"
        FORMULAIRES.frmPrincipal.mnuTraitements.Enabled = True
    End Sub

    ''' <summary>
    ''' Disposing every open form makes FORMULAIRES give new default instances to the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        TOUT_FERMER()
    End Sub

    ''' <summary>
    ''' Writes one balance line straight into the file for dossier S01; for example BALANCE("2019",
    ''' "D1", "N", "411000", 100, 0) stores account 411000, label 'Compte 411000', debit 100 and
    ''' credit 0.
    ''' </summary>
    Private Sub BALANCE(ByVal EXERCICE As String, ByVal DECLARATION As String, ByVal N As String, ByVal COMPTE As String, ByVal DEBIT As Double, ByVal CREDIT As Double)
        LIRE_BDD(CHEMIN, String.Format("INSERT INTO _005_BALANCES (BAL_DOSSIER, BAL_EXERCICE, BAL_DECLAR_ID, BAL_N_OU_N_1, BAL_COMPTE_ID, BAL_COMPTE_LIBELLE, BAL_SOLDE_DEBIT, BAL_SOLDE_CREDIT) " &
                                       "VALUES ('S01', '{0}', '{1}', '{2}', '{3}', 'Compte {3}', {4}, {5})", EXERCICE, DECLARATION, N, COMPTE, DEBIT, CREDIT))
    End Sub

    ''' <summary>
    ''' Traitements > Importation de Balances, puis le numéro de déclaration tapé.
    ''' </summary>
    Private Function ECRAN_BALANCES(ByVal DECLARATION As String) As frmTraitBalances
        ' PATIENTER lets the screen load before the number is typed, and again afterwards so it
        ' can react to that number before the caller goes on.
        FORMULAIRES.frmPrincipal.mnuTrImportBalance.PerformClick()
        PATIENTER()
        Dim T = FORMULAIRES.frmTraitBalances
        T.txtNumDéclar.Text = DECLARATION
        PATIENTER()
        Return T
    End Function

    ''' <summary>
    ''' Opens the import window from T, pastes LIGNES, ticks the model box and audits, so the
    ''' returned grid already has its rows coloured; callers separate fields with "|" and end each
    ''' line with vbLf.
    ''' </summary>
    Private Function ECRAN_IMPORT(ByVal T As frmTraitBalances, ByVal LIGNES As String) As frmImportBalances
        T.btnImporter.PerformClick()
        PATIENTER()
        Dim I = FORMULAIRES.frmImportBalances
        ' Les fins de ligne du presse-papiers X11.
        Clipboard.SetText(LIGNES.Replace("|", vbTab))
        I.btnColler.PerformClick()
        I.chkModèleQuanelor.Checked = True
        I.btnAuditerLIgnes.PerformClick()
        Return I
    End Function

    ''' <summary>
    ''' CLng turns the boxed 64-bit count into the Long that the assertions compare with, such as
    ''' 3L.
    ''' </summary>
    Private Function COMPTER(ByVal REQUETE As String) As Long
        Return CLng(LIRE_BDD(CHEMIN, REQUETE))
    End Function

    ''' <summary>
    ''' Les valeurs de EXPRESSION sur les lignes de SOURCE, jointes par "|", sans les ".0" des réels.
    ''' </summary>
    Private Function LISTE(ByVal EXPRESSION As String, ByVal SOURCE As String) As String
        ' The ".0" that SQLite gives real numbers is dropped, so "601000:20000.0|601500:400.0"
        ' becomes "601000:20000|601500:400".
        Return LIRE_BDD(CHEMIN, "SELECT GROUP_CONCAT(" & EXPRESSION & ", '|') FROM (" & SOURCE & ")").ToString.Replace(".0", "")
    End Function

    <Fact>
    Public Sub UNE_BALANCE_COLLEE_EST_IMPORTEE_ET_LA_DECLARATION_MARQUEE()
        ' With no number typed, the search opens a choice list; validating it fills D1, the only
        ' declaration of exercise 2019.
        Dim T = ECRAN_BALANCES("")
        T.btnRechercheDéclar.PerformClick()
        PATIENTER()
        FORMULAIRES.frmListeChoix.btnValider.PerformClick()
        PATIENTER()
        Assert.Equal("D1", T.txtNumDéclar.Text)
        Assert.True(T.btnImporter.Enabled)

        ' The four lines come out blue, the colour the audit gives a line with neither a blocking
        ' error nor a warning.
        Dim I = ECRAN_IMPORT(T, "101000|Capital|0|5000" & vbLf & "411000|Clients|1200|0" & vbLf & "512000|Banque|0|0" & vbLf & "601000|Achats|3800|0" & vbLf)
        Assert.Equal(4, I.dtgvImportFromExcel.Rows.Count)
        Assert.All(I.dtgvImportFromExcel.Rows.Cast(Of DataGridViewRow), Sub(R) Assert.Equal(Color.Blue, R.DefaultCellStyle.ForeColor))
        Dim MESSAGES = REPONDRE_AUX_MESSAGES(Sub() I.btnImporterDonnées.PerformClick())
        PATIENTER()

        Assert.Contains(MESSAGES, Function(M) M.StartsWith("Opération terminée avec succès"))
        ' La ligne aux deux soldes nuls n'est pas importée.
        Assert.Equal(3L, COMPTER("SELECT COUNT(*) FROM _005_BALANCES WHERE BAL_DOSSIER = 'S01' AND BAL_EXERCICE = '2019' AND BAL_DECLAR_ID = 'D1' AND BAL_N_OU_N_1 = 'N'"))
        ' The table was empty before, so the sum is that of this import: 1200 + 3800 = 5000.
        Assert.Equal(5000.0, LIRE_BDD(CHEMIN, "SELECT SUM(BAL_SOLDE_DEBIT) FROM _005_BALANCES"))
        Assert.Equal(True, LIRE_BDD(CHEMIN, "SELECT DECL_BALANCE_N_IMPORTEE FROM _003_DECLARATIONS WHERE DECL_ID = 'D1'"))
        ' L'écran des balances montre la balance importée, aucun compte n'étant encore affecté.
        Assert.Equal(3, T.dtgvBalance.Rows.Count)
        ' Column 4 holds the account number; the rule tests make a cell of this column current so
        ' that the settings screen picks up its account.
        Assert.Equal("Num. Compte", T.dtgvBalance.Columns(4).HeaderText)
        ' Red marks a line whose account is not yet assigned.
        Assert.Equal(Color.Red, T.dtgvBalance.Rows(0).DefaultCellStyle.ForeColor)
        Assert.StartsWith("3 compte(s) non affecté(s)", T.lblComptesNonAffectés.Text)

        ' Collée, auditée puis vidée, la grille n'a rien à importer : la balance enregistrée reste.
        I = ECRAN_IMPORT(T, "411000|Clients|1200|0" & vbLf)
        ' Collée de nouveau, la grille attend un nouvel audit.
        I.btnColler.PerformClick()
        ' A new paste leaves the import button disabled until the grid is audited again.
        Assert.False(I.btnImporterDonnées.Enabled)
        I.btnAnnuler.PerformClick()
        REPONDRE_AUX_MESSAGES(Sub() I.btnImporterDonnées.PerformClick())
        ' Still the three lines of the first import.
        Assert.Equal(3L, COMPTER("SELECT COUNT(*) FROM _005_BALANCES WHERE BAL_DECLAR_ID = 'D1' AND BAL_N_OU_N_1 = 'N'"))

        ' Une ligne que la base refuse fait échouer l'import, et la balance enregistrée reste.
        LIRE_BDD(CHEMIN, "CREATE TRIGGER REFUS BEFORE INSERT ON _005_BALANCES WHEN NEW.BAL_COMPTE_ID = '467000' BEGIN SELECT RAISE(ABORT, 'refusé'); END")
        ' Closing the import window lets ECRAN_IMPORT open a new one for the next paste.
        I.Close()
        I = ECRAN_IMPORT(T, "411000|Clients|900|0" & vbLf & "467000|Divers|0|900" & vbLf)
        MESSAGES = REPONDRE_AUX_MESSAGES(Sub() I.btnImporterDonnées.PerformClick())
        Assert.Contains(MESSAGES, Function(M) M.StartsWith("Opération terminée. Des erreurs existent"))
        ' Neither 900 line is kept, and the first import's three accounts are still there.
        Assert.Equal("101000|411000|601000", LISTE("BAL_COMPTE_ID", "SELECT BAL_COMPTE_ID FROM _005_BALANCES WHERE BAL_DECLAR_ID = 'D1' ORDER BY 1"))
    End Sub

    <Fact>
    Public Sub LA_COMPARAISON_SOMME_LES_BALANCES_N_N_1_ET_N_2_DE_LA_DECLARATION()
        ' The two N lines of 411000 add up to 150; the 2018 line of D0 belongs to another
        ' declaration and must not be counted.
        BALANCE("2019", "D1", "N", "411000", 100, 0)
        BALANCE("2019", "D1", "N", "411000", 50, 0)
        BALANCE("2019", "D1", "N_1", "411000", 80, 0)
        BALANCE("2019", "D1", "N_2", "411000", 0, 20)
        BALANCE("2019", "D1", "N", "512000", 10, 0)
        BALANCE("2018", "D0", "N", "411000", 999, 0)
        Dim T = ECRAN_BALANCES("D1")

        T.btnComparer.PerformClick()
        PATIENTER()

        Dim G = FORMULAIRES.frmBalancesComparees.dtgvBalanceComparée
        ' One row per account: 411000 and 512000.
        Assert.Equal(2, G.Rows.Count)
        Assert.Equal("411000", G(3, 0).Value)
        ' As the assertions read them, columns 5 and 6 hold the N debit and credit, column 7 the
        ' N-1 debit and column 10 the N-2 credit.
        Assert.Equal(150.0, G(5, 0).Value)
        Assert.Equal(0.0, G(6, 0).Value)
        Assert.Equal(80.0, G(7, 0).Value)
        Assert.Equal(20.0, G(10, 0).Value)
        ' Un compte absent d'une année y reste vide.
        Assert.Equal(10.0, G(5, 1).Value)
        ' 512000 has no N-1 line, so its cell holds DBNull rather than 0.
        Assert.Equal(DBNull.Value, G(7, 1).Value)
    End Sub

    <Fact>
    Public Sub UNE_REGLE_AJOUTEE_PUIS_APPLIQUEE_AFFECTE_LA_BALANCE_ET_SES_DRAPEAUX()
        ' 601500 nets to 500 - 100 = 400 under a debit-minus-credit rule; the N_1 line of 707000
        ' is outside the rule's year.
        BALANCE("2019", "D1", "N", "601000", 20000, 0)
        BALANCE("2019", "D1", "N", "601500", 500, 100)
        BALANCE("2019", "D1", "N_1", "707000", 0, 9000)
        ' Un drapeau ancien que la vérification doit corriger.
        LIRE_BDD(CHEMIN, "UPDATE _003_DECLARATIONS SET DECL_BALANCE_N_1_AFFECTEE = 1 WHERE DECL_ID = 'D1'")
        Dim T = ECRAN_BALANCES("D1")
        ' Row 0 is 601000, the account the settings screen must read from the current cell.
        T.dtgvBalance.CurrentCell = T.dtgvBalance.Rows(0).Cells(4)

        T.btnParamétrer.PerformClick()
        PATIENTER()
        Dim F = FORMULAIRES.frmParamétrage
        Assert.Equal("601000", F.txtNumCompte.Text)
        F.cmbTypesParamétrage.SelectedIndex = 1
        F.txtInitiales.Text = "601"
        F.cmbSensCalcul.SelectedIndex = 0
        F.txtLiasseDétails.Text = "F60030004"
        ' No message means the rule was accepted as filled in.
        Dim MESSAGES = REPONDRE_AUX_MESSAGES(Sub() F.btnValider.PerformClick())

        Assert.Empty(MESSAGES)
        Assert.Equal("C000|601|SOLDE COMPENSE|D-C|F60030004|NET", LIRE_BDD(CHEMIN, "SELECT PAR_ID || '|' || PAR_DET_INITIALE || '|' || PAR_DET_TYPE || '|' || PAR_DET_SENS_CALCUL || '|' || PAR_DET_LIASSE_F60 || '|' || PAR_DET_LIASSE_COLONNE FROM _000_PARAMETRAGES_DETAILS"))
        Assert.Equal(1, F.dtgvActuellesRègles.RowCount)

        F.btnAppliquerREGLE.PerformClick()
        PATIENTER()

        ' Each amount is debit minus credit: 20000 - 0 = 20000 and 500 - 100 = 400.
        Assert.Equal("601000:20000|601500:400", LISTE("BAL_COMPTE_ID || ':' || BAL_LIASSE_MONTANT", "SELECT * FROM _006_BALANCES_AFFECTEES WHERE BAL_DECLAR_ID = 'D1' AND BAL_N_OU_N_1 = 'N' AND BAL_LIASSE_DETAILS = 'F60030004' AND BAL_PARAMETRAGE_ID = 'C000' ORDER BY BAL_COMPTE_ID"))
        ' Both lines of year N have their debit and credit marked as assigned.
        Assert.Equal(2L, COMPTER("SELECT COUNT(*) FROM _005_BALANCES WHERE BAL_N_OU_N_1 = 'N' AND BAL_DEB_AFFECTE AND BAL_CRD_AFFECTE"))
        Assert.Equal(True, LIRE_BDD(CHEMIN, "SELECT DECL_BALANCE_N_AFFECTEE FROM _003_DECLARATIONS WHERE DECL_ID = 'D1'"))
        ' The N-1 flag set above goes back to False, as the N-1 line of 707000 stays unassigned.
        Assert.Equal(False, LIRE_BDD(CHEMIN, "SELECT DECL_BALANCE_N_1_AFFECTEE FROM _003_DECLARATIONS WHERE DECL_ID = 'D1'"))
        ' L'écran des balances est rafraîchi.
        Assert.Equal(2, T.dtgvBalanceTraitée.Rows.Count)
        Assert.Equal("Tous les comptes de cette balance sont affectés.", T.lblComptesNonAffectés.Text)

        ' Une seconde règle aux mêmes initiales, créditrice : supprimer la première laisse celle-ci.
        T.btnParamétrer.PerformClick()
        PATIENTER()
        F = FORMULAIRES.frmParamétrage
        F.cmbTypesParamétrage.SelectedIndex = 1
        F.txtInitiales.Text = "601"
        F.cmbTypeAffectation.SelectedIndex = 0
        ' Index 1 of the direction list gives the credit-minus-debit rule, stored as C-D.
        F.cmbSensCalcul.SelectedIndex = 1
        F.cmbColonne.SelectedIndex = 2
        F.txtLiasseDétails.Text = "F60030004"
        Assert.Empty(REPONDRE_AUX_MESSAGES(Sub() F.btnValider.PerformClick()))
        Assert.Equal(2, F.dtgvActuellesRègles.RowCount)
        F.dtgvActuellesRègles.ClearSelection()
        ' Row 0 is the first rule, D-C, so the C-D one is what remains.
        F.dtgvActuellesRègles.Rows(0).Selected = True
        F.cntxtGSupprimer.PerformClick()
        Assert.Equal("C-D", LIRE_BDD(CHEMIN, "SELECT GROUP_CONCAT(PAR_DET_SENS_CALCUL) FROM _000_PARAMETRAGES_DETAILS"))
    End Sub

    <Fact>
    Public Sub UNE_BALANCE_EST_COPIEE_D_UNE_AUTRE_DECLARATION()
        ' Only the N lines of D0 are to be copied; the N_1 line of 411000 must stay behind.
        BALANCE("2018", "D0", "N", "101000", 0, 45000)
        BALANCE("2018", "D0", "N", "411000", 9000, 0)
        BALANCE("2018", "D0", "N_1", "411000", 1, 0)
        ' L'affectation d'une balance N-1 que la copie remplace.
        LIRE_BDD(CHEMIN, "INSERT INTO _006_BALANCES_AFFECTEES (BAL_DOSSIER, BAL_EXERCICE, BAL_DECLAR_ID, BAL_N_OU_N_1, BAL_COMPTE_ID) VALUES ('S01', '2019', 'D1', 'N_1', '101000'), ('S01', '2019', 'D1', 'N_1', '411000');" &
                         "UPDATE _003_DECLARATIONS SET DECL_BALANCE_N_1_AFFECTEE = 1 WHERE DECL_ID = 'D1'")
        Dim T = ECRAN_BALANCES("D1")
        ' With N-1 chosen on the balances screen, the copy window proposes N_1 as the destination
        ' year.
        T.optBalanceN_1.Checked = True

        T.btnDupliquer.PerformClick()
        PATIENTER()
        Dim D = FORMULAIRES.frmDupliquer
        Assert.Equal("N_1", D.cmbAnnéeDestination.Text)
        D.cmbExerciceSource.Text = "2018"
        D.cmbDéclaration.Text = "D0"
        D.cmbAnnéeSource.Text = "N"
        Dim MESSAGES = REPONDRE_AUX_MESSAGES(Sub() D.btnValider.PerformClick())
        PATIENTER()

        Assert.Contains(MESSAGES, Function(M) M.StartsWith("Opération terminée avec succès"))
        ' The copied lines keep their amounts, 0 and 45000 for 101000, 9000 and 0 for 411000.
        Assert.Equal("101000:0:45000|411000:9000:0", LISTE("BAL_COMPTE_ID || ':' || BAL_SOLDE_DEBIT || ':' || BAL_SOLDE_CREDIT", "SELECT * FROM _005_BALANCES WHERE BAL_EXERCICE = '2019' AND BAL_DECLAR_ID = 'D1' AND BAL_N_OU_N_1 = 'N_1' ORDER BY BAL_COMPTE_ID"))
        Assert.Equal(True, LIRE_BDD(CHEMIN, "SELECT DECL_BALANCE_N_1_IMPORTEE FROM _003_DECLARATIONS WHERE DECL_ID = 'D1'"))
        Assert.Equal(2, T.dtgvBalance.Rows.Count)
        ' Les comptes copiés ne sont pas affectés.
        Assert.StartsWith("2 compte(s) non affecté(s)", T.lblComptesNonAffectés.Text)
        ' The old N-1 assignments are replaced, so the flag set to 1 above goes back to False.
        Assert.Equal(False, LIRE_BDD(CHEMIN, "SELECT DECL_BALANCE_N_1_AFFECTEE FROM _003_DECLARATIONS WHERE DECL_ID = 'D1'"))
    End Sub

    <Fact>
    Public Sub L_AUDIT_BLOQUE_LES_COMPTES_HORS_CLASSES_ET_LES_INTITULES_VIDES_ET_REMPLACE_LES_MONTANTS_ILLISIBLES()
        Dim T = ECRAN_BALANCES("D1")
        Dim I = ECRAN_IMPORT(T, "801000|Hors classes|10|0" & vbLf & "601000||10|0" & vbLf & "602000|Achats|dix|0" & vbLf &
                                "603000|Achats|10|x" & vbLf & "604000|Achats|10|0" & vbLf)
        Dim G = I.dtgvImportFromExcel
        ' The audit writes its remark in the grid's last column.
        Dim COMMENTAIRE = Function(L As Integer) CStr(G(G.ColumnCount - 1, L).Value)

        ' A line starting with 8 is refused in red, as is the empty label on the next line;
        ' unreadable amounts only give green warnings.
        Assert.Equal(Color.Red, G.Rows(0).DefaultCellStyle.ForeColor)
        Assert.Equal("Le numéro de compte doit commencer par 1, 2, 3, 4, 5, 6 ou 7.", COMMENTAIRE(0))
        Assert.Equal(Color.Red, G.Rows(1).DefaultCellStyle.ForeColor)
        Assert.Equal("Le champs 'Intitulé' ne doit pas être vide.", COMMENTAIRE(1))
        Assert.Equal(Color.Green, G.Rows(2).DefaultCellStyle.ForeColor)
        Assert.StartsWith("Le champs 'Soldes Débiteurs' doit être de type double.", COMMENTAIRE(2))
        Assert.Equal(Color.Green, G.Rows(3).DefaultCellStyle.ForeColor)
        Assert.StartsWith("Le champs 'Soldes Créditeurs' doit être de type double.", COMMENTAIRE(3))
        Assert.Equal(Color.Blue, G.Rows(4).DefaultCellStyle.ForeColor)
        Assert.Equal("", COMMENTAIRE(4))

        ' Tant qu'une ligne bloque, rien n'est importé.
        Dim MESSAGES = REPONDRE_AUX_MESSAGES(Sub() I.btnImporterDonnées.PerformClick())
        ' The blocking lines are still in the grid, so nothing reaches the file.
        Assert.Contains("Il existe encore des erreurs bloquantes, veuillez nettoyer les données à importer.", MESSAGES)
        Assert.Equal(0L, COMPTER("SELECT COUNT(*) FROM _005_BALANCES"))

        ' Les lignes bloquantes ôtées, un montant illisible compte pour 0.
        G.ClearSelection()
        G.Rows(0).Selected = True
        G.Rows(1).Selected = True
        ' The delete asks for confirmation, answered here with its Yes button.
        REPONDRE_AUX_MESSAGES(Sub() I.CntxtSupprimerSélection.PerformClick(), "Yes")
        REPONDRE_AUX_MESSAGES(Sub() I.btnImporterDonnées.PerformClick())
        ' 602000 reads as 0 and 0 once "dix" counts for 0, so it is skipped like any line whose
        ' two amounts are nil; 603000 keeps its debit of 10.
        Assert.Equal("603000:10:0|604000:10:0", LISTE("BAL_COMPTE_ID || ':' || BAL_SOLDE_DEBIT || ':' || BAL_SOLDE_CREDIT", "SELECT * FROM _005_BALANCES ORDER BY BAL_COMPTE_ID"))
    End Sub

    <Fact>
    Public Sub LES_INITIALES_D_UNE_REGLE_CHOISISSENT_LES_COMPTES_QUI_COMMENCENT_PAR_ELLES()
        ' Sorted as text, the accounts come as 601000, 79, 790000, 790500, 791000, which is why
        ' row 2 below is 790000.
        For Each COMPTE In {"790000", "790500", "791000", "79", "601000"}
            BALANCE("2019", "D1", "N", COMPTE, 100, 0)
        Next
        For Each INITIALES In {"79", "790", "791", "7901"}
            ' Four rules under C000; only 79 and 790 begin 790000, since 791 and 7901 do not.
            LIRE_BDD(CHEMIN, "INSERT INTO _000_PARAMETRAGES_DETAILS (PAR_ID, PAR_DET_INITIALE, PAR_DET_TYPE, PAR_DET_SENS_CALCUL, PAR_DET_LIASSE_F60, PAR_DET_LIASSE_COLONNE, PAR_DET_LIASSE_LIBELLE) " &
                             "VALUES ('C000', '" & INITIALES & "', 'SOLDE COMPENSE', 'C-D', 'F60030002', 'NET', 'Autres produits')")
        Next
        ' Des affectations anciennes : celle d'un compte que les initiales couvrent est refaite, l'autre reste.
        LIRE_BDD(CHEMIN, "INSERT INTO _006_BALANCES_AFFECTEES (BAL_DOSSIER, BAL_EXERCICE, BAL_DECLAR_ID, BAL_N_OU_N_1, BAL_COMPTE_ID) VALUES " &
                         "('S01', '2019', 'D1', 'N_1', '795000'), ('S01', '2019', 'D1', 'N', '601000')")
        Dim T = ECRAN_BALANCES("D1")
        T.dtgvBalance.CurrentCell = T.dtgvBalance.Rows(2).Cells(4)

        T.btnParamétrer.PerformClick()
        PATIENTER()
        Dim F = FORMULAIRES.frmParamétrage
        Assert.Equal("790000", F.txtNumCompte.Text)
        F.cmbTypesParamétrage.SelectedIndex = 1
        ' Les règles de ce compte : celles dont les initiales en sont le début.
        Assert.Equal({"79", "790"}, F.dtgvActuellesRègles.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells(2).Value)).ToArray)

        F.btnAppliquerREGLE.PerformClick()
        PATIENTER()

        ' "79" prend 790000, 790500 et 791000 ; "790" prend 790000 et 790500 ; le compte "79" est plus court que "790".
        Assert.Equal("601000:1|79:1|790000:2|790500:2|791000:1", LISTE("C", "SELECT BAL_COMPTE_ID || ':' || COUNT(*) AS C FROM _006_BALANCES_AFFECTEES GROUP BY BAL_COMPTE_ID ORDER BY BAL_COMPTE_ID"))
        ' C-D on a debit of 100 gives 0 - 100 = -100.
        Assert.Equal(-100.0, LIRE_BDD(CHEMIN, "SELECT MIN(BAL_LIASSE_MONTANT) FROM _006_BALANCES_AFFECTEES WHERE BAL_COMPTE_ID = '790000'"))
    End Sub
End Class
