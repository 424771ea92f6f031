Imports System.Reflection

''' <summary>
''' Les dossiers : fiche de la société, choix du dossier et de ses exercices, gestion des
''' exercices et des déclarations, fermeture, chemin de la base et sauvegarde.
''' </summary>
Public Class TestsDossiers
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own test base, and the constructor opens the main window on it.
    ''' </summary>
    Private ReadOnly CHEMIN As String = BDD_DE_TEST()
    Private ReadOnly P As frmPrincipal

    ''' <summary>
    ''' This runs before every test, so each test starts with a shown main window whose menus can be
    ''' clicked.
    ''' </summary>
    Public Sub New()
        P = FORMULAIRES.frmPrincipal
        P.Show()
        PATIENTER()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        TOUT_FERMER()
    End Sub

    ''' <summary>
    ''' Fichier => Ouvrir sur la base encore sans dossier (le contrôle de licence passe), puis le
    ''' dossier entre dans la base et dans la liste, comme s'il y avait été et avait passé le
    ''' contrôle ; un double-clic sur sa ligne le choisit.
    ''' </summary>
    Private Sub CHOISIR_DOSSIER(ByVal CODE As String, ByVal RAISON As String)
        ' The chooser opens while the base has no folder yet. The row then goes both into the base
        ' and into P.DTS02's table, so the two agree.
        P.mnuFiOuvrir.PerformClick()
        LIRE_BDD(CHEMIN, "INSERT INTO _001_SOCIETES (STE_ID, STE_RAISON) VALUES ('" & CODE & "', '" & RAISON & "')")
        P.DTS02.Tables("_001_SOCIETES").Rows.Add(CODE, RAISON)
        Dim GRILLE As DataGridView = P.MdiChildren.Single(Function(F) F.Text = "Choix Dossier ...").Controls.OfType(Of DataGridView).Single
        GRILLE.CurrentCell = GRILLE.Rows(0).Cells(0)
        ' OnCellDoubleClick is protected. Reflection calls it with cell (0, 0) to mimic a
        ' double-click on the first row, which no public method of the grid does.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(GRILLE, {New DataGridViewCellEventArgs(0, 0)})
        PATIENTER()
    End Sub

    ''' <summary>
    ''' Every field gets a valid value and only the code varies. The matricule "12345" is all
    ''' digits, which the next test breaks with "12A45".
    ''' </summary>
    Private Sub REMPLIR_FICHE(ByVal A As frmAPropos, ByVal CODE As String)
        A.txtCode.Text = CODE
        A.txtRaison.Text = "Société Une"
        A.txtActivité.Text = "Commerce"
        A.txtRue.Text = "Rue de la Liberté"
        A.txtNuméro.Text = "12"
        A.txtCodePostal.Text = "1002"
        A.txtVille.Text = "Tunis"
        A.txtMatricule.Text = "12345"
        A.txtClef.Text = "A"
        A.cmbTVA.Text = "B"
        A.cmbCatégorie.Text = "M"
        A.txtEtablissement.Text = "0"
    End Sub

    <Fact>
    Public Sub LA_FICHE_CREE_PUIS_MODIFIE_UN_DOSSIER()
        P.mnuFiNouveauDossier.PerformClick()
        Dim A = FORMULAIRES.frmAPropos
        REMPLIR_FICHE(A, "S01")
        ' A 3 × 2 bitmap serves as the logo, and its size is checked again when the fiche is
        ' reloaded.
        A.picLogo.Image = New Bitmap(3, 2)
        Dim MESSAGES = REPONDRE_AUX_MESSAGES(Sub() A.btnValider.PerformClick())

        ' Creation shows exactly one message, containing "créé", and closes the form.
        Assert.Contains("créé", Assert.Single(MESSAGES))
        Assert.True(A.IsDisposed)
        ' The form never sets STE_DECIMAUX and STE_TYPE_ETATS, so the 3 and "Définitifs" here come
        ' from creating the folder.
        Assert.Equal("Société Une|Commerce|Rue de la Liberté|12345|A|B|M|0|3|Définitifs", LIRE_BDD(CHEMIN, "SELECT STE_RAISON || '|' || STE_ACTIVITE || '|' || STE_AD_RUE || '|' || STE_MAT_MATRICULE || '|' || STE_MAT_CLEF || '|' || STE_MAT_TVA || '|' || STE_MAT_CATEG || '|' || STE_MAT_ETAB || '|' || STE_DECIMAUX || '|' || STE_TYPE_ETATS FROM _001_SOCIETES WHERE STE_ID = 'S01'"))

        ' Le dossier choisi, Fichier => A propos ouvre sa fiche.
        REGLAGES.lblCodeDossier = "S01"
        ' The item is enabled by hand because no folder was chosen through the chooser.
        P.mnuFiAProposDossier.Enabled = True
        P.mnuFiAProposDossier.PerformClick()
        A = FORMULAIRES.frmAPropos
        Assert.Equal("Société Une", A.txtRaison.Text)
        Assert.Equal("B", A.cmbTVA.Text)
        ' In edit mode the code is read-only, so the key of the existing row cannot change.
        Assert.True(A.txtCode.ReadOnly)
        Assert.Equal(New Size(3, 2), A.picLogo.Image.Size)
        A.txtRaison.Text = "Société Une SARL"
        A.cmbTVA.Text = "P"
        A.chkMasquerN_1.Checked = True
        ' Saving an existing fiche shows no message.
        Assert.Empty(REPONDRE_AUX_MESSAGES(Sub() A.btnValider.PerformClick()))

        ' There is still one row, so the second validation updated S01 instead of inserting a new
        ' row.
        Assert.Equal(1L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _001_SOCIETES"))
        ' The checked box is stored as 1 in STE_NOTE_N_1_MASQUEE, and the matricule stays
        ' untouched.
        Assert.Equal("Société Une SARL|P|1|12345", LIRE_BDD(CHEMIN, "SELECT STE_RAISON || '|' || STE_MAT_TVA || '|' || STE_NOTE_N_1_MASQUEE || '|' || STE_MAT_MATRICULE FROM _001_SOCIETES WHERE STE_ID = 'S01'"))
    End Sub

    <Fact>
    Public Sub LA_FICHE_REFUSE_UN_CODE_EXISTANT_ET_UN_MATRICULE_MAL_FORME()
        ' Inserting S01 directly makes that code already taken.
        LIRE_BDD(CHEMIN, "INSERT INTO _001_SOCIETES (STE_ID, STE_RAISON) VALUES ('S01', 'Première')")
        P.mnuFiNouveauDossier.PerformClick()
        Dim A = FORMULAIRES.frmAPropos
        REMPLIR_FICHE(A, "S01")

        ' The first validation is refused on the duplicate code, with a single message.
        Assert.Contains("existe déjà", Assert.Single(REPONDRE_AUX_MESSAGES(Sub() A.btnValider.PerformClick())))
        A.txtCode.Text = "S02"
        A.txtMatricule.Text = "12A45"
        ' With a new code, the letter in the matricule triggers the second refusal.
        Assert.Contains("matricule", Assert.Single(REPONDRE_AUX_MESSAGES(Sub() A.btnValider.PerformClick())))

        ' After the refusals the form stays open, and the base still holds only the first row.
        Assert.False(A.IsDisposed)
        Assert.Equal("Première", LIRE_BDD(CHEMIN, "SELECT group_concat(STE_RAISON) FROM _001_SOCIETES"))
    End Sub

    <Fact>
    Public Sub CHOISIR_UN_DOSSIER_CHARGE_SES_EXERCICES_AU_MENU()
        ' S01's exercises are inserted out of order, with one S02 exercise, to check both sorting
        ' and filtering by folder.
        LIRE_BDD(CHEMIN, "INSERT INTO _002_EXERCICES VALUES ('S01', '2020', '2020-01-01', '2020-12-31'), ('S01', '2019', '2019-01-01', '2019-12-31'), ('S02', '2021', '2021-01-01', '2021-12-31')")

        CHOISIR_DOSSIER("S01", "Société Une")

        Assert.Equal("S01", REGLAGES.lblCodeDossier)
        ' The menu lists only S01's exercises, in ascending order.
        Assert.Equal({"2019", "2020"}, {P.menuFeExercice01.Text, P.menuFeExercice02.Text})
        ' The latest exercise is the checked one, and the third slot is hidden when there are only
        ' two exercises.
        Assert.True(P.menuFeExercice02.Available AndAlso P.menuFeExercice02.Checked AndAlso Not P.menuFeExercice01.Checked)
        Assert.False(P.menuFeExercice03.Available)
        Assert.Equal("2020", REGLAGES.lblExercice_En_Cours)
        ' The caption joins the application name, the code, the company name and the current
        ' exercise.
        Assert.Equal("BrileVan - S01 - Société Une - 2020", P.Text)
        Assert.True(P.mnuTraitements.Enabled AndAlso P.mnuInitialisations.Enabled AndAlso P.mnuFiFermer.Enabled)
        ' After the choice, no child window is left open.
        Assert.Empty(P.MdiChildren)
    End Sub

    <Fact>
    Public Sub CHOISIR_UN_EXERCICE_LE_REND_COURANT_ET_FERME_LES_FENETRES()
        LIRE_BDD(CHEMIN, "INSERT INTO _002_EXERCICES VALUES ('S01', '2019', '2019-01-01', '2019-12-31'), ('S01', '2020', '2020-01-01', '2020-12-31')")
        CHOISIR_DOSSIER("S01", "Société Une")
        ' A declaration window is opened so the test can check that switching exercises closes it.
        FORMULAIRES.frmDeclare.Show()

        P.menuFeExercice01.PerformClick()

        Assert.Equal("2019", REGLAGES.lblExercice_En_Cours)
        Assert.True(P.menuFeExercice01.Checked AndAlso Not P.menuFeExercice02.Checked)
        Assert.Equal("BrileVan - S01 - Société Une - 2019", P.Text)
        Assert.Empty(P.MdiChildren)
    End Sub

    <Fact>
    Public Sub FERMER_LE_DOSSIER_L_OUBLIE_ET_COUPE_LES_MENUS_DE_TRAVAIL()
        LIRE_BDD(CHEMIN, "INSERT INTO _002_EXERCICES VALUES ('S01', '2019', '2019-01-01', '2019-12-31')")
        CHOISIR_DOSSIER("S01", "Société Une")
        FORMULAIRES.frmDeclare.Show()

        ' Closing the folder clears the code, resets the caption, disables the work menus and
        ' closes the child windows.
        P.mnuFiFermer.PerformClick()

        Assert.Equal("", REGLAGES.lblCodeDossier)
        Assert.Equal("BrileVan", P.Text)
        Assert.False(P.mnuTraitements.Enabled OrElse P.mnuInitialisations.Enabled OrElse P.ToolStripVert.Enabled)
        Assert.Empty(P.MdiChildren)
    End Sub

    <Fact>
    Public Sub UN_DOSSIER_SANS_EXERCICE_OUVRE_LES_EXERCICES_QUI_S_AJOUTENT_SE_MODIFIENT_ET_SE_SUPPRIMENT()
        ' A folder without an exercise opens frmExercices at once and leaves the work menus
        ' disabled.
        CHOISIR_DOSSIER("S01", "Société Une")
        Dim E = FORMULAIRES.frmExercices
        Assert.True(E.Visible)
        Assert.False(P.mnuTraitements.Enabled)

        E.txtExercice.Text = "2019"
        ' The exercise is added with default dates from the 1st of January to the 31st of December
        ' of the year typed.
        Assert.Contains("ajouté", Assert.Single(REPONDRE_AUX_MESSAGES(Sub() E.btnValider.PerformClick())))
        Assert.Equal("2019-01-01|2019-12-31", LIRE_BDD(CHEMIN, "SELECT date(EXE_DEBUT) || '|' || date(EXE_FIN) FROM _002_EXERCICES WHERE EXE_DOSSIER = 'S01' AND EXE_EXERCICE = '2019'"))
        ' After adding 2019, the field proposes the following year, 2020.
        Assert.Equal("2020", E.txtExercice.Text)
        Assert.Single(E.dtgvExercices.Rows)

        ' Editer la ligne, changer la fin, valider.
        E.dtgvExercices.CurrentCell = E.dtgvExercices.Rows(0).Cells(1)
        ' Edit loads the selected row back into the form.
        E.cntxtGEditer.PerformClick()
        Assert.Equal("2019", E.txtExercice.Text)
        E.dtpFin.Value = New Date(2019, 6, 30)
        ' Modifying shows no message, and only the end date changes.
        Assert.Empty(REPONDRE_AUX_MESSAGES(Sub() E.btnValider.PerformClick()))
        Assert.Equal("2019-06-30", LIRE_BDD(CHEMIN, "SELECT date(EXE_FIN) FROM _002_EXERCICES WHERE EXE_DOSSIER = 'S01'"))

        E.dtgvExercices.CurrentCell = E.dtgvExercices.Rows(0).Cells(1)
        ' "Yes" answers the confirmation, so the row leaves both the base and the grid.
        REPONDRE_AUX_MESSAGES(Sub() E.cntxtGSupprimer.PerformClick(), "Yes")
        Assert.Equal(0L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _002_EXERCICES"))
        Assert.Empty(E.dtgvExercices.Rows)
    End Sub

    <Fact>
    Public Sub UNE_DECLARATION_S_AJOUTE_SE_MODIFIE_ET_SE_SUPPRIME()
        ' The folder and the exercise are set directly instead of through the chooser.
        REGLAGES.lblCodeDossier = "S01"
        REGLAGES.lblExercice_En_Cours = "2019"
        Dim D = FORMULAIRES.frmDeclare
        ' Fille dès sa création : sous Mono, sa fermeture figerait sinon les tests et le programme.
        Assert.Same(P, D.MdiParent)
        D.Show()
        ' The number follows the pattern DECL-<exercise>-<nn>, starting at 01.
        Assert.Equal("DECL-2019-01", D.txtNumOrdre.Text)
        D.cmbTypeDépôt.Text = "1 - Rectification"
        D.cmbNatureDépôt.Text = "P - Provisoire"
        ' Saving shows one message, containing "succès", and closes the window.
        Assert.Contains("succès", Assert.Single(REPONDRE_AUX_MESSAGES(Sub() D.btnValider.PerformClick())))
        Assert.True(D.IsDisposed)
        Assert.Equal(1L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _003_DECLARATIONS WHERE DECL_DOSSIER = 'S01' AND DECL_EXERCICE = '2019' AND DECL_ID = 'DECL-2019-01'"))

        ' Editer la déclaration la relit ; Valider enregistre la nouvelle nature.
        D = FORMULAIRES.frmDeclare
        D.Show()
        ' With DECL-2019-01 saved, the new window proposes 02.
        Assert.Equal("DECL-2019-02", D.txtNumOrdre.Text)
        D.GRILLE_DECLARE.CurrentCell = D.GRILLE_DECLARE.Rows(0).Cells(2)
        D.cntxtGEditer.PerformClick()
        ' Edit reloads the declaration and turns the button into "&Modifier".
        Assert.Equal({"DECL-2019-01", "1 - Rectification", "P - Provisoire", "&Modifier"}, {D.txtNumOrdre.Text, D.cmbTypeDépôt.Text, D.cmbNatureDépôt.Text, D.btnValider.Text})
        D.cmbNatureDépôt.Text = "D - Définitif"
        D.btnValider.PerformClick()
        ' Each IN accepts the type and the nature in either column.
        Assert.Equal(1L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _003_DECLARATIONS WHERE 'D - Définitif' IN (DECL_TYPE_ACTE, DECL_NATURE_ACTE) AND '1 - Rectification' IN (DECL_TYPE_ACTE, DECL_NATURE_ACTE)"))
        ' After the update, the field goes back to the next free number.
        Assert.Equal("DECL-2019-02", D.txtNumOrdre.Text)

        D.GRILLE_DECLARE.Rows(0).Selected = True
        REPONDRE_AUX_MESSAGES(Sub() D.cntxtGSupprimer.PerformClick(), "Yes")
        Assert.Equal(0L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _003_DECLARATIONS"))
        ' Once the only declaration is deleted, 01 is free again.
        Assert.Equal("DECL-2019-01", D.txtNumOrdre.Text)
    End Sub

    <Fact>
    Public Sub LE_CHEMIN_CHOISI_SERT_A_L_OUVERTURE_SUIVANTE()
        ' A second base, whose path the dialog will save.
        Dim AUTRE As String = BDD_DE_TEST()
        REGLAGES.lblPathMDB = CHEMIN
        P.mnuFiCheminDeLaBaseDeDonnées.PerformClick()
        Dim C = FORMULAIRES.frmCheminAcces
        ' The dialog starts from the current path.
        Assert.Equal(CHEMIN, C.txtChemin.Text)

        C.txtChemin.Text = AUTRE
        C.btnValider.PerformClick()
        ' Reload re-reads the stored settings, so the assertion checks the saved value.
        REGLAGES.Reload()
        Assert.Equal(AUTRE, REGLAGES.lblPathMDB)

        Assert.Empty(REPONDRE_AUX_MESSAGES(Sub() P.mnuFiOuvrir.PerformClick()))
        Assert.Contains(P.MdiChildren, Function(F) F.Text = "Choix Dossier ...")
        ' The next opening writes its version only into the new base and leaves the old one
        ' without a _VERSIONS row.
        Assert.Equal(1L, LIRE_BDD(AUTRE, "SELECT COUNT(*) FROM _VERSIONS"))
        Assert.Equal(0L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _VERSIONS"))
    End Sub

    <Fact>
    Public Sub UN_CHEMIN_CONFORME_RECONNECTE_UNE_BASE_INTROUVABLE_AU_DEMARRAGE()
        ' This test needs a main window started on a missing base, so the window opened by the
        ' constructor is closed first.
        TOUT_FERMER()
        REGLAGES.lblPathMDB = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N"), "absente.alb")
        Dim P2 = FORMULAIRES.frmPrincipal
        ' The message about the missing base is answered without being checked.
        REPONDRE_AUX_MESSAGES(Sub()
                                  P2.Show()
                                  PATIENTER()
                              End Sub)
        Assert.True(P2.tlstrpBtnDéConnecté.Visible)

        P2.mnuFiCheminDeLaBaseDeDonnées.PerformClick()
        FORMULAIRES.frmCheminAcces.txtChemin.Text = CHEMIN
        FORMULAIRES.frmCheminAcces.btnValider.PerformClick()

        ' Validating a path to a base that exists switches back to connected, and opening then
        ' raises no message.
        Assert.True(P2.tlstrpBtnConnecté.Visible AndAlso Not P2.tlstrpBtnDéConnecté.Visible)
        Assert.Empty(REPONDRE_AUX_MESSAGES(Sub() P2.mnuFiOuvrir.PerformClick()))
    End Sub

    <Fact>
    Public Sub LA_SAUVEGARDE_COPIE_LA_BASE_ET_LA_FERMETURE_Y_MENE()
        ' A folder that does not exist yet, with a trailing separator so that file names can be
        ' appended to it.
        REGLAGES.lblPathMdbBackupDefaut = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N")) & IO.Path.DirectorySeparatorChar

        ' Fermer la fenêtre principale mène à la sauvegarde qui terminera le programme ; Annuler le
        ' laisse ouvert (la fin elle-même, End, arrêterait aussi les tests).
        P.Close()
        ' Closing the main window opens the backup form with TERMINER set.
        Dim S = FORMULAIRES.frmSauvegarde
        Assert.True(S.Visible AndAlso S.TERMINER)
        S.btnAnnuler.PerformClick()
        Assert.True(P.Visible)
        ' Cancelling leaves the main window open and copies nothing.
        Assert.False(IO.Directory.Exists(REGLAGES.lblPathMdbBackupDefaut))

        P.mnuFiUtilaireDeSauvegarde.PerformClick()
        S = FORMULAIRES.frmSauvegarde
        ' Opened from the menu, the backup form does not end the program.
        Assert.False(S.TERMINER)
        ' The backup shows exactly one message.
        Assert.Single(REPONDRE_AUX_MESSAGES(Sub() S.btnValider.PerformClick()))

        Dim COPIE As String = Assert.Single(IO.Directory.GetFiles(REGLAGES.lblPathMdbBackupDefaut))
        ' A single copy is created, named with this prefix, and its bytes are identical to the
        ' base.
        Assert.StartsWith("ALF 2017 - Balance ", IO.Path.GetFileName(COPIE))
        Assert.Equal(IO.File.ReadAllBytes(CHEMIN), IO.File.ReadAllBytes(COPIE))
        Assert.True(S.IsDisposed AndAlso P.Visible)
    End Sub
End Class
