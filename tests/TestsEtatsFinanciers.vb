' Drives the financial statements form the way a user would, against a test database that the
' constructor seeds with company S01, its 2023 year and declarations DECL-01 and DECL-02, then
' checks both the screen and the rows written. Each test starts with OUVRIR, which shows the main
' window, sets the current company and year in REGLAGES and clicks the menu. Most tests then pick
' a declaration through CHOISIR_DECLARATION before working in a tab. COMPTER wraps a COUNT(*) over
' a table-and-WHERE fragment, so assertions can be written as row counts. xUnit builds a new
' instance for each test, so the seeding runs again every time and Dispose closes every window
' afterwards.
Imports BrileVan

''' <summary>
''' Les états financiers (frmElaborationEF) d'une société et d'une déclaration : informations
''' complémentaires, référentiel, principes, notes, préférences, modèles et aperçu (frmEtatFin).
''' </summary>
Public Class TestsEtatsFinanciers
    Implements IDisposable

    ''' <summary>
    ''' Database path from BDD_DE_TEST, held per instance. Every query of one test uses it,
    ''' including the form methods that the tests call directly with CHEMIN.
    ''' </summary>
    Private ReadOnly CHEMIN As String = BDD_DE_TEST()

    ''' <summary>
    ''' La société S01, son exercice 2023 et ses déclarations DECL-01 et DECL-02.
    ''' </summary>
    Public Sub New()
        ' Seeds only what the form must find: the company, its 2023 exercise and two declarations
        ' that differ in nature. The D000 rows the tests read are not inserted here, so they must
        ' already exist in the database that BDD_DE_TEST provides.
        LIRE_BDD(CHEMIN, "INSERT INTO _001_SOCIETES (STE_ID, STE_RAISON) VALUES ('S01', 'Société Un');" &
                         "INSERT INTO _002_EXERCICES (EXE_DOSSIER, EXE_EXERCICE) VALUES ('S01', '2023');" &
                         "INSERT INTO _003_DECLARATIONS (DECL_DOSSIER, DECL_EXERCICE, DECL_ID, DECL_TYPE_ACTE, DECL_NATURE_ACTE) VALUES " &
                         "('S01', '2023', 'DECL-01', '0 - Spontané', 'D - Définitif'), ('S01', '2023', 'DECL-02', '0 - Spontané', 'P - Provisoire')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing every form keeps one test's windows out of the next, since all tests reach their
        ' forms through the shared FORMULAIRES accessors.
        TOUT_FERMER()
    End Sub

    ''' <summary>
    ''' La société et l'exercice choisis (l'état du programme une fois passé le contrôle de licence
    ''' de Fichier > Ouvrir), le menu "Etats Financiers" ouvre frmElaborationEF.
    ''' </summary>
    Private Function OUVRIR() As frmElaborationEF
        ' The main window is shown and its events are pumped before the menu click. The two
        ' REGLAGES values must be set before the click, because they give the company and year the
        ' form loads.
        FORMULAIRES.frmPrincipal.Show()
        PATIENTER()
        REGLAGES.lblCodeDossier = "S01"
        REGLAGES.lblExercice_En_Cours = "2023"
        ' The menu is enabled by hand because PerformClick does nothing on a disabled menu item.
        FORMULAIRES.frmPrincipal.mnuFinanciers.Enabled = True
        FORMULAIRES.frmPrincipal.mnuFinanciers.PerformClick()
        PATIENTER()
        ' The form is read from FORMULAIRES after the pump, so the caller gets the instance the
        ' menu opened.
        Return FORMULAIRES.frmElaborationEF
    End Function

    ''' <summary>
    ''' La déclaration choisie par le bouton de recherche (frmListeChoix "EF"), filtrée sur NUMERO.
    ''' </summary>
    Private Sub CHOISIR_DECLARATION(ByVal F As frmElaborationEF, ByVal NUMERO As String)
        ' Opens the choice list, filters it on the declaration number and validates. The form then
        ' reloads for that declaration, which later checks on txtNumDéclar and the grids rely on.
        F.btnRechercheDéclar.PerformClick()
        PATIENTER()
        FORMULAIRES.frmListeChoix.txtFiltre.Text = NUMERO
        FORMULAIRES.frmListeChoix.btnValider.PerformClick()
        PATIENTER()
    End Sub

    ''' <summary>
    ''' REQUETE is the text after FROM, so callers pass a table name with an optional WHERE clause.
    ''' For example, COMPTER("_007_MODELES WHERE MODELES_ID = 'M01'") counts the M01 rows. The
    ''' result is converted to Long, hence the 1L and 0L literals in the assertions.
    ''' </summary>
    Private Function COMPTER(ByVal REQUETE As String) As Long
        Return CLng(LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM " & REQUETE))
    End Function

    <Fact>
    Public Sub LES_INFORMATIONS_COMPLEMENTAIRES_SONT_ENREGISTREES_ET_RELUES_AVEC_UNE_IMAGE()
        ' A red 40 by 30 PNG is written next to the test database, so the form can load it as
        ' image 1 and its size can be checked after the round trip.
        Dim IMAGE As String = IO.Path.Combine(IO.Path.GetDirectoryName(CHEMIN), "logo.png")
        Using B As New Bitmap(40, 30)
            Using G As Graphics = Graphics.FromImage(B)
                G.Clear(Color.Red)
            End Using
            B.Save(IMAGE, Imaging.ImageFormat.Png)
        End Using
        ' The capital goes through CStr, so its decimal separator follows the current culture.
        ' CDbl reads it back the same way in the assertion.
        Dim F = OUVRIR()
        F.tab.SelectedTab = F.tabIC
        F.txtCapital.Text = CStr(150000.5)
        F.txtRégime.Text = "SARL"
        F.txtEffectif.Text = "12"
        F.txtCrééLe.Text = "01/02/2010"
        F.txtActivitéLe.Text = "01/03/2010"
        F.txtDescriptionMemo.Text = "Négoce de matériel."
        F.picIMG1.ImageLocation = IMAGE
        ' The pause gives the picture box time to load the file from ImageLocation before
        ' btnModifier saves it.
        PATIENTER(500)
        F.txtIMG1légende.Text = "Le siège"
        F.chkIMG1Ignorer.Checked = False
        F.btnModifier.PerformClick()
        ' Le programme est fermé puis rouvert : sous Mono, une fille MDI fermée seule laisse la
        ' fenêtre qu'elle avait avant de recevoir son MdiParent (dans Load), dont le dessin échoue
        ' alors sans fin.
        TOUT_FERMER()

        ' A fresh OUVRIR re-reads everything from the database, so these checks prove persistence
        ' and not leftover screen state. Image 2 was never set, so its box stays ticked as ignored
        ' and it has no picture.
        Dim G2 = OUVRIR()
        Assert.Equal(150000.5, CDbl(G2.txtCapital.Text))
        Assert.Equal("SARL", G2.txtRégime.Text)
        Assert.Equal("12", G2.txtEffectif.Text)
        Assert.Equal("01/03/2010", G2.txtActivitéLe.Text)
        Assert.Equal("Négoce de matériel.", G2.txtDescriptionMemo.Text)
        Assert.Equal("Le siège", G2.txtIMG1légende.Text)
        Assert.False(G2.chkIMG1Ignorer.Checked)
        Assert.True(G2.chkIMG2Ignorer.Checked)
        Assert.Equal(New Size(40, 30), G2.picIMG1.Image.Size)
        Assert.Null(G2.picIMG2.Image)
        ' length(...) > 0 shows that the image bytes themselves are stored in the S01 row, not
        ' just the caption.
        Assert.Equal(1L, COMPTER("_007_INFOS_COMPLEM WHERE IC_STE_ID = 'S01' AND length(IC_STE_IMG1_IMG) > 0"))
    End Sub

    <Fact>
    Public Sub LE_REFERENTIEL_ET_LES_BASES_DE_MESURE_SONT_REPRIS_DU_MODELE_D000()
        Dim F = OUVRIR()
        CHOISIR_DECLARATION(F, "DECL-01")
        F.tab.SelectedTab = F.tabReferentiel
        ' Both duplicate buttons copy from the D000 row. The reference text and measurement bases
        ' land in the memo fields and in the S01 row of _007_INFOS_COMPLEM.
        F.btnDupliquerRef.PerformClick()
        F.btnDupliquerBases.PerformClick()

        Dim REF_D000 As String = CStr(LIRE_BDD(CHEMIN, "SELECT IC_STE_REFERENTIEL_TEXTE FROM _007_INFOS_COMPLEM WHERE IC_STE_ID = 'D000'"))
        Dim BASES_D000 As String = CStr(LIRE_BDD(CHEMIN, "SELECT IC_STE_BASES_MESURES FROM _007_INFOS_COMPLEM WHERE IC_STE_ID = 'D000'"))
        ' Requiring non-empty D000 text keeps the equality checks below from passing on two empty
        ' values.
        Assert.NotEqual("", REF_D000)
        Assert.Equal(REF_D000, F.txtReferentielMemo.Text)
        Assert.Equal(BASES_D000, F.txtBasesMemo.Text)
        Assert.Equal(REF_D000, LIRE_BDD(CHEMIN, "SELECT IC_STE_REFERENTIEL_TEXTE FROM _007_INFOS_COMPLEM WHERE IC_STE_ID = 'S01'"))
        Assert.Equal(BASES_D000, LIRE_BDD(CHEMIN, "SELECT IC_STE_BASES_MESURES FROM _007_INFOS_COMPLEM WHERE IC_STE_ID = 'S01'"))
    End Sub

    <Fact>
    Public Sub UN_PRINCIPE_EST_AJOUTE_MIS_EN_SOMMEIL_PUIS_SUPPRIME()
        Dim F = OUVRIR()
        CHOISIR_DECLARATION(F, "DECL-01")
        F.tab.SelectedTab = F.tabBases
        F.txtNumPrincipe.Text = "3.1"
        F.txtTitrePrincipe.Text = "Stocks"
        F.txtTextePrincipe.Text = "Coût moyen pondéré."
        F.btnEnregistrerPrincipe.PerformClick()
        PATIENTER()
        ' The stored id is '000', the first number PROCHAIN_NUM_PRINCIPE gives for a declaration
        ' with no principles, while txtidNote moves on to '001'. CLE fixes company, year and
        ' declaration, so the counts ignore principles of other declarations.
        Const CLE As String = "_007_NOTES_PRINCIP WHERE NOTE_PRIN_STE = 'S01' AND NOTE_PRIN_EXE = '2023' AND NOTE_PRIN_DEC = 'DECL-01'"
        Assert.Equal(1L, COMPTER(CLE & " AND NOTE_PRIN_ID = '000' AND NOTE_PRIN_TITRE = 'Stocks' AND NOTE_PRIN_NIVEAU = '1' AND NOTE_PRIN_SOMMEIL = 0"))
        Assert.Equal(1, F.dtgvListePrincipes.Rows.Count)
        Assert.Equal("001", F.txtidNote.Text)

        ' Sleep and delete act on the selected grid row, so the row is selected before each menu
        ' click. The delete asks for confirmation, which is answered Yes.
        F.dtgvListePrincipes.Rows(0).Selected = True
        F.MettreEnSommeilToolStripMenuItem.PerformClick()
        Assert.Equal(1L, COMPTER(CLE & " AND NOTE_PRIN_ID = '000' AND NOTE_PRIN_SOMMEIL = 1"))

        F.dtgvListePrincipes.Rows(0).Selected = True
        REPONDRE_AUX_MESSAGES(Sub() F.cntxtGSupprimer.PerformClick(), "Yes")
        Assert.Equal(0L, COMPTER(CLE))
        Assert.Equal(0, F.dtgvListePrincipes.Rows.Count)
    End Sub

    <Fact>
    Public Sub LES_NOTES_D_UNE_NOUVELLE_DECLARATION_VIENNENT_DE_D000_ET_SE_MODIFIENT()
        Dim F = OUVRIR()
        CHOISIR_DECLARATION(F, "DECL-01")
        Assert.Equal("DECL-01", F.txtNumDéclar.Text)
        Assert.True(F.btnApercuEF.Enabled)
        Assert.True(F.btnEnregistrerCommeModèle.Enabled)
        Const NOTES As String = "_007_DECLAR_NOTES WHERE DEC_NOTE_STE_ID = 'S01' AND DEC_NOTE_EXERC = '2023' AND DEC_NOTE_DECL = 'DECL-01'"
        ' D000's note count is the reference. Choosing DECL-01 copied every D000 note to it, so
        ' the declaration's rows and the grid must match that count exactly.
        Dim NOMBRE As Long = COMPTER("_007_DECLAR_NOTES WHERE DEC_NOTE_STE_ID = 'D000'")
        Assert.Equal(NOMBRE, COMPTER(NOTES))
        Assert.Equal(CInt(NOMBRE), F.dtgvNotes.Rows.Count)

        F.tab.SelectedTab = F.tabNotes
        ' Typing id 08 loads that note, titled Stocks in the copied set. Only its opening text is
        ' changed and saved, and the unchanged count shows that the save updated the row rather
        ' than inserting a new one.
        F.txtiDNote4.Text = "08"
        Assert.Equal("Stocks", F.txtTitreNote4.Text)
        F.txtTexteNote4Before.Text = "Les stocks de la société :"
        F.btnEnregistrerNotes4.PerformClick()
        Assert.Equal("Les stocks de la société :", LIRE_BDD(CHEMIN, "SELECT DEC_NOTE_TXT_BEFORE FROM " & NOTES & " AND DEC_NOTE_NOTE_ID = '08'"))
        Assert.Equal(NOMBRE, COMPTER(NOTES))

        ' Les notes reprises vont à la déclaration donnée, non à celle que montre l'écran.
        F.REMPLIR_GRILLE_LISTE_NOTES(CHEMIN, "S01", "2023", "DECL-02", F.dtgvNotes)
        Assert.Equal(NOMBRE, COMPTER(NOTES.Replace("DECL-01", "DECL-02")))
        ' DECL-01's note 08 is checked again to show that filling DECL-02 left the edited text
        ' alone.
        Assert.Equal("Les stocks de la société :", LIRE_BDD(CHEMIN, "SELECT DEC_NOTE_TXT_BEFORE FROM " & NOTES & " AND DEC_NOTE_NOTE_ID = '08'"))
        Assert.Equal(CInt(NOMBRE), F.dtgvNotes.Rows.Count)
    End Sub

    <Fact>
    Public Sub LES_PREFERENCES_SONT_ENREGISTREES_DANS_LA_SOCIETE()
        Dim F = OUVRIR()
        F.tab.SelectedTab = F.tabPréférences
        ' Two decimals, the first nature in the list and hiding N-1 are saved to the S01 company
        ' row. Ticking N-1 also ticks the variation column box, and both hidden flags are stored.
        F.cmbNombreDécimales.Text = "2"
        F.cmbNatureEF.SelectedIndex = 0
        F.chkMasquerN_1.Checked = True
        F.btnEnregistrerPréférences.PerformClick()

        Assert.True(F.chkMasquerColonneVariation.Checked)
        Assert.Equal("2", LIRE_BDD(CHEMIN, "SELECT STE_DECIMAUX FROM _001_SOCIETES WHERE STE_ID = 'S01'"))
        Assert.Equal(True, LIRE_BDD(CHEMIN, "SELECT STE_NOTE_N_1_MASQUEE FROM _001_SOCIETES WHERE STE_ID = 'S01'"))
        Assert.Equal(True, LIRE_BDD(CHEMIN, "SELECT STE_NOTE_ECART_MASQUE FROM _001_SOCIETES WHERE STE_ID = 'S01'"))
        ' STE_TYPE_ETATS holds the combo's text, not its index.
        Assert.Equal(F.cmbNatureEF.Text, LIRE_BDD(CHEMIN, "SELECT STE_TYPE_ETATS FROM _001_SOCIETES WHERE STE_ID = 'S01'"))
    End Sub

    <Fact>
    Public Sub UN_MODELE_ENREGISTRE_EST_PROPOSE_ENSUITE()
        ' La société n'a jamais enregistré ses informations : sa ligne _007_INFOS_COMPLEM est vierge.
        Dim F = OUVRIR()
        CHOISIR_DECLARATION(F, "DECL-01")
        F.tab.SelectedTab = F.tabBases
        ' A principle with only a title is saved, and the reference memo is edited but not saved,
        ' before the declaration is saved as template M01.
        F.txtTitrePrincipe.Text = "Principe maison"
        F.btnEnregistrerPrincipe.PerformClick()
        F.txtReferentielMemo.Text = "Référentiel en cours de saisie"
        F.btnEnregistrerCommeModèle.PerformClick()
        PATIENTER()
        Dim M = FORMULAIRES.frmEnregistrerModèle
        M.txtModèleId.Text = "M01"
        M.txtModèleLibellé.Text = "Modèle maison"
        ' Validating copies the company data into template M01 under year 2019 and declaration
        ' DECL-2019-01, together with the principle and every D000 note. A message naming M01 is
        ' shown.
        Dim MESSAGES = REPONDRE_AUX_MESSAGES(Sub() M.btnValider.PerformClick())
        Assert.Contains(MESSAGES, Function(T) T.Contains("M01"))
        ' L'écran garde ce qui y est saisi pour la société.
        Assert.Equal("Référentiel en cours de saisie", F.txtReferentielMemo.Text)
        Assert.Equal(1L, COMPTER("_007_MODELES WHERE MODELES_ID = 'M01' AND MODELES_LIBELLE = 'Modèle maison'"))
        Assert.Equal(1L, COMPTER("_007_INFOS_COMPLEM WHERE IC_STE_ID = 'M01'"))
        Assert.Equal(1L, COMPTER("_007_NOTES_PRINCIP WHERE NOTE_PRIN_STE = 'M01' AND NOTE_PRIN_EXE = '2019' AND NOTE_PRIN_DEC = 'DECL-2019-01' AND NOTE_PRIN_TITRE = 'Principe maison'"))
        Assert.Equal(COMPTER("_007_DECLAR_NOTES WHERE DEC_NOTE_STE_ID = 'D000'"), COMPTER("_007_DECLAR_NOTES WHERE DEC_NOTE_STE_ID = 'M01' AND DEC_NOTE_DECL = 'DECL-2019-01'"))
        ' "d000" désigne le modèle de l'éditeur, que la base lit sans casse : il est refusé.
        F.btnEnregistrerCommeModèle.PerformClick()
        PATIENTER()
        M = FORMULAIRES.frmEnregistrerModèle
        ' The id is typed in lower case and is still refused. D000 keeps its non-modifiable flag
        ' and its own label.
        M.txtModèleId.Text = "d000"
        M.txtModèleLibellé.Text = "Copie"
        Assert.Contains(REPONDRE_AUX_MESSAGES(Sub() M.btnValider.PerformClick()), Function(T) T.Contains("réservée"))
        Assert.Equal(1L, COMPTER("_007_MODELES WHERE MODELES_ID = 'D000' AND MODELES_NON_MODIFIABLE AND MODELES_LIBELLE <> 'Copie'"))
        M.Close()

        ' Deux modèles : le choix passe par frmSourceProposition.
        CHOISIR_DECLARATION(F, "DECL-02")
        ' Picking M01 in the chooser shows its label. Confirming copies the M01 principle into
        ' DECL-02 as id '001', leaving one row in the grid.
        F.btnDupliquerPrincipes.PerformClick()
        PATIENTER()
        Dim S = FORMULAIRES.frmSourceProposition
        S.cmbModèle.Text = "M01"
        Assert.Equal("Modèle maison", S.txtModèleLibellé.Text)
        REPONDRE_AUX_MESSAGES(Sub() S.btnValider.PerformClick(), "Yes")
        Assert.Equal(1L, COMPTER("_007_NOTES_PRINCIP WHERE NOTE_PRIN_STE = 'S01' AND NOTE_PRIN_DEC = 'DECL-02' AND NOTE_PRIN_ID = '001' AND NOTE_PRIN_TITRE = 'Principe maison'"))
        Assert.Equal(1, F.dtgvListePrincipes.Rows.Count)
    End Sub

    <Fact>
    Public Sub L_APERCU_MONTRE_LES_DONNEES_DE_LA_DECLARATION_ET_GARDE_L_EXPORT_DERRIERE_LA_LICENCE()
        ' Detail lines are inserted out of code order and principles out of id order, with
        ' principle 003 asleep. The report data below can then show both sorting and filtering.
        LIRE_BDD(CHEMIN, "INSERT INTO _004_DETAILS_LIASSES (DET_DOSSIER, DET_EXERCICE, DET_DECLAR_ID, DET_LIASSE, DET_CODE_ENREGISTREMENT) VALUES " &
                         "('S01', '2023', 'DECL-01', 'F6001', 'F60010002'), ('S01', '2023', 'DECL-01', 'F6001', 'F60010001'), ('S01', '2023', 'DECL-02', 'F6001', 'F60010001');" &
                         "INSERT INTO _007_NOTES_PRINCIP (NOTE_PRIN_STE, NOTE_PRIN_EXE, NOTE_PRIN_DEC, NOTE_PRIN_ID, NOTE_PRIN_TITRE, NOTE_PRIN_SOMMEIL) VALUES " &
                         "('S01', '2023', 'DECL-01', '002', 'B', 0), ('S01', '2023', 'DECL-01', '001', 'A', 0), ('S01', '2023', 'DECL-01', '003', 'Endormi', 1)")
        Dim F = OUVRIR()
        CHOISIR_DECLARATION(F, "DECL-01")
        F.btnApercuEF.PerformClick()
        PATIENTER()

        Dim E = FORMULAIRES.frmEtatFin
        ' TABLE takes the first table of the DataSet bound to a report or subreport, so each check
        ' inspects the data handed to the report rather than what it draws.
        Dim TABLE = Function(ETAT As CrystalDecisions.CrystalReports.Engine.ReportDocument) CType(ETAT.DataSource, DataSet).Tables(0)
        Dim ENTETE = TABLE(E.crstTest1)
        Assert.Equal(1, ENTETE.Rows.Count)
        Assert.Equal("Société Un", ENTETE.Rows(0)("STE_RAISON"))
        ' Subreports are read by index: 0 holds the notes, 1 the declaration's detail lines and 2
        ' its principles.
        Dim NOTES = TABLE(E.crstTest1.Subreports(0))
        Assert.Equal(CInt(COMPTER("_007_DECLAR_NOTES WHERE DEC_NOTE_STE_ID = 'D000'")), NOTES.Rows.Count)
        Assert.All(NOTES.Rows.Cast(Of DataRow), Sub(R) Assert.Equal("DECL-01", R("DEC_NOTE_DECL")))
        Assert.Equal("Stocks", NOTES.Select("DEC_NOTE_NOTE_ID = '08'")(0)("NOTE_TITRE"))
        Dim RUBRIQUES = TABLE(E.crstTest1.Subreports(1))
        ' Only the DECL-01 lines reach subreport 1, sorted by code. The DECL-02 line is left out.
        Assert.Equal({"F60010001", "F60010002"}, RUBRIQUES.Rows.Cast(Of DataRow).Select(Function(R) CStr(R("DET_CODE_ENREGISTREMENT"))))
        Dim PRINCIPES = TABLE(E.crstTest1.Subreports(2))
        ' Sleeping principle 003 is dropped, and 001 and 002 come in id order.
        Assert.Equal({"001", "002"}, PRINCIPES.Rows.Cast(Of DataRow).Select(Function(R) CStr(R("NOTE_PRIN_ID"))))
        Assert.Same(E.crstTest1, E.CrystalReportViewer1.ReportSource)

        ' L'aperçu encore ouvert, celui d'une autre déclaration montre cette dernière.
        CHOISIR_DECLARATION(F, "DECL-02")
        F.btnApercuEF.PerformClick()
        PATIENTER()
        E = FORMULAIRES.frmEtatFin
        ' With the preview still open, subreport 1 now holds only the one DECL-02 detail line.
        Assert.Equal({"DECL-02"}, TABLE(E.crstTest1.Subreports(1)).Rows.Cast(Of DataRow).Select(Function(R) CStr(R("DECL_ID"))))

        ' Sans licence "Etats Financiers", ni impression ni export ; "Activer Module" ouvre le référencement.
        Assert.False(E.CrystalReportViewer1.ShowPrintButton)
        Assert.False(E.CrystalReportViewer1.ShowExportButton)
        Assert.True(E.btnRéférencerEF.Visible)
        E.btnRéférencerEF.PerformClick()
        PATIENTER()
        Assert.True(FORMULAIRES.frmRéférencement.Visible)
    End Sub

    <Fact>
    Public Sub LE_NUMERO_DU_PROCHAIN_PRINCIPE_SUIT_LE_PLUS_GRAND_SUR_TROIS_CHIFFRES()
        Dim F = OUVRIR()
        ' Next id for S01/2023/DECL-01. With no principles it is '000'; otherwise it is the
        ' declaration's highest id plus one, on three digits. For example, 009 and 002 give 010
        ' (DECL-02's 050 is ignored), and adding 099 gives 100.
        Dim PROCHAIN = Function() F.PROCHAIN_NUM_PRINCIPE(CHEMIN, "S01", "2023", "DECL-01")
        Assert.Equal("000", PROCHAIN())
        LIRE_BDD(CHEMIN, "INSERT INTO _007_NOTES_PRINCIP (NOTE_PRIN_STE, NOTE_PRIN_EXE, NOTE_PRIN_DEC, NOTE_PRIN_ID) VALUES ('S01', '2023', 'DECL-01', '009'), ('S01', '2023', 'DECL-01', '002'), ('S01', '2023', 'DECL-02', '050')")
        Assert.Equal("010", PROCHAIN())
        LIRE_BDD(CHEMIN, "INSERT INTO _007_NOTES_PRINCIP (NOTE_PRIN_STE, NOTE_PRIN_EXE, NOTE_PRIN_DEC, NOTE_PRIN_ID) VALUES ('S01', '2023', 'DECL-01', '099')")
        Assert.Equal("100", PROCHAIN())
    End Sub

    <Fact>
    Public Sub LE_CAPITAL_NE_PREND_QU_UN_NOMBRE_AVEC_UN_SEUL_SEPARATEUR()
        ' The global decimal separator is forced to a comma for the test and put back at the end.
        Dim SEPARATEUR As String = REGLAGES.lblSeparateurDecimal
        REGLAGES.lblSeparateurDecimal = ","
        Dim ZONE As New TextBox With {.Text = "1500"}
        ' TOUCHE replays a key press. SAISIE_DOUBLE may refuse the key (Handled) or change
        ' KeyChar, and only an accepted key is inserted at the caret, which then moves forward.
        Dim TOUCHE = Function(C As Char) As KeyPressEventArgs
                         Dim E As New KeyPressEventArgs(C)
                         ContrôleDeSaisieNumérique.SAISIE_DOUBLE(ZONE, E, ZONE)
                         If Not E.Handled Then ZONE.SelectedText = E.KeyChar
                         Return E
                     End Function
        ZONE.SelectionStart = 4

        ' From caret 4 in '1500': 'a' is refused; '.' is accepted and inserted as ',', giving
        ' '1500,'; a second ',' is refused because a separator exists; '5' gives '1500,5'; and '-'
        ' is refused away from the start.
        Assert.True(TOUCHE("a"c).Handled)
        Assert.False(TOUCHE("."c).Handled)
        Assert.True(TOUCHE(","c).Handled)
        Assert.False(TOUCHE("5"c).Handled)
        Assert.True(TOUCHE("-"c).Handled)
        Assert.Equal("1500,5", ZONE.Text)
        ' Le séparateur sélectionné est remplacé par celui que l'on tape ; le signe ne va qu'en tête.
        ZONE.Select(4, 1)
        ' Typing '.' over the selected comma replaces it, so the text stays '1500,5'. With the
        ' caret at 0, '-' is accepted and gives '-1500,5'.
        Assert.False(TOUCHE("."c).Handled)
        ZONE.Select(0, 0)
        Assert.False(TOUCHE("-"c).Handled)
        Assert.Equal("-1500,5", ZONE.Text)
        REGLAGES.lblSeparateurDecimal = SEPARATEUR
    End Sub

    <Fact>
    Public Sub UN_PRINCIPE_SANS_TITRE_NI_TEXTE_EST_REFUSE_L_UN_DES_DEUX_SUFFIT()
        Dim F = OUVRIR()
        CHOISIR_DECLARATION(F, "DECL-01")
        F.tab.SelectedTab = F.tabBases
        Const PRINCIPES As String = "_007_NOTES_PRINCIP WHERE NOTE_PRIN_STE = 'S01' AND NOTE_PRIN_DEC = 'DECL-01'"

        ' With title and text both empty, saving shows a message naming the title and writes
        ' nothing. A text alone, then a title alone, each save without a message, giving two rows.
        Dim MESSAGES = REPONDRE_AUX_MESSAGES(Sub() F.btnEnregistrerPrincipe.PerformClick())
        Assert.Contains(MESSAGES, Function(T) T.Contains("Titre"))
        Assert.Equal(0L, COMPTER(PRINCIPES))

        F.txtTextePrincipe.Text = "Texte seul"
        Assert.Empty(REPONDRE_AUX_MESSAGES(Sub() F.btnEnregistrerPrincipe.PerformClick()))
        F.txtTitrePrincipe.Text = "Titre seul"
        Assert.Empty(REPONDRE_AUX_MESSAGES(Sub() F.btnEnregistrerPrincipe.PerformClick()))
        Assert.Equal(2L, COMPTER(PRINCIPES))
    End Sub
End Class
