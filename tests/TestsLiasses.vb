' Exercises the tax return forms for dossier D001, year 2019, which the constructor seeds with
' declarations DEC-A and DEC-B, by clicking buttons and checking grids, report data, written files
' and rows. OUVRIR opens a form code through the main window and types the declaration number,
' which makes the form load its lines. REMPLIR_DEC_B fills DEC-B from the catalogue with
' predictable amounts. COLLER_ET_AUDITER pastes tab-separated rows into the import screen and
' audits them. ENREGISTRER_SOUS answers a save dialog from a timer while an action runs. Dispose
' clears lblEMPType, which one test sets, and closes every window.
Imports System.Reflection
Imports BrileVan

''' <summary>
''' Les liasses fiscales (frmLiasse) sur une déclaration à soi : les lignes faites du catalogue,
''' l'import collé d'un tableur, l'aperçu, le fichier XML, l'audit du F6005, la copie depuis une
''' autre déclaration et le détail d'un montant ; puis les règles de l'audit de l'import.
''' </summary>
Public Class TestsLiasses
    Implements IDisposable

    Private ReadOnly CHEMIN As String = BDD_DE_TEST()
    ''' <summary>
    ''' Main window shown in the constructor; OUVRIR opens every form through it.
    ''' </summary>
    Private ReadOnly P As frmPrincipal

    ''' <summary>
    ''' Un dossier, son exercice et deux déclarations posés dans la base ; la fenêtre principale
    ''' ouverte, puis l'état qu'a le programme une fois le dossier ouvert derrière le contrôle de
    ''' licence (dossier et exercice en cours).
    ''' </summary>
    Public Sub New()
        ' The company carries matricule, key, VAT code, category and establishment, which later
        ' appear in the XML file name and declarant id. The exercise closes on 2019-12-31, the
        ' date the XML writes.
        LIRE_BDD(CHEMIN, "INSERT INTO _001_SOCIETES (STE_ID, STE_RAISON, STE_ACTIVITE, STE_AD_RUE, STE_MAT_MATRICULE, STE_MAT_CLEF, STE_MAT_TVA, STE_MAT_CATEG, STE_MAT_ETAB) VALUES ('D001', 'Société d''essai', 'Commerce', '12 rue des Essais', '12345', 'A', 'B', 'M', '0');" &
                         "INSERT INTO _002_EXERCICES VALUES ('D001', '2019', '2019-01-01 00:00:00', '2019-12-31 00:00:00');" &
                         "INSERT INTO _003_DECLARATIONS (DECL_DOSSIER, DECL_EXERCICE, DECL_ID, DECL_TYPE_ACTE, DECL_NATURE_ACTE) VALUES ('D001', '2019', 'DEC-A', 'D - Définitif', '0 - Spontané'), ('D001', '2019', 'DEC-B', 'D - Définitif', '0 - Spontané');")
        ' Le dossier de l'application, que l'installateur pose, reçoit le journal d'import.
        IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Quanelor Consult", "Quanelor Liasse"))
        P = FORMULAIRES.frmPrincipal
        P.Show()
        PATIENTER()
        REGLAGES.lblCodeDossier = "D001"
        REGLAGES.lblExercice_En_Cours = "2019"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' REGLAGES outlives the test instance, so the lblEMPType value set by the XML test would
        ' otherwise carry into the next test.
        REGLAGES.lblEMPType = ""
        TOUT_FERMER()
    End Sub

    ''' <summary>
    ''' Ouvre le formulaire par le menu Traitements et y tape la déclaration.
    ''' </summary>
    Private Function OUVRIR(ByVal LIASSE As String, ByVal DECLARATION As String) As frmLiasse
        ' Setting txtNumDéclar is what makes the form load the declaration, and PATIENTER lets
        ' that finish before the caller reads the grid.
        P.OUVRIR_LIASSE(LIASSE)
        Dim F As frmLiasse = FORMULAIRES.frmLiasse
        F.txtNumDéclar.Text = DECLARATION
        PATIENTER()
        Return F
    End Function

    ''' <summary>
    ''' Les lignes de la déclaration DEC-B pour tous les formulaires, Net N = 10 × le numéro de
    ''' ligne et Net N-1 = le numéro de ligne.
    ''' </summary>
    Private Sub REMPLIR_DEC_B()
        ' Adds one row per catalogue line of every form. Net N is 10 times the number after the
        ' first five characters of the code, and Net N-1 is that number: F60020003 gives 30 and 3.
        ' The other columns get constant values, with cahier C2016.
        LIRE_BDD(CHEMIN, "INSERT INTO _004_DETAILS_LIASSES SELECT 'D001', '2019', 'DEC-B', OBJ_LIASSE, OBJ_CODE_ENREGISTREMENT, OBJ_DESCRIPTION, 0, 0, " &
                         "10 * CAST(substr(OBJ_CODE_ENREGISTREMENT, 6) AS INTEGER), CAST(substr(OBJ_CODE_ENREGISTREMENT, 6) AS INTEGER), OBJ_NIVEAU, 'C2016', 'VIDE', 'VIDE', 0, 0, 0, 0, 0, 'VIDE', NULL FROM _000_LIASSE_ENREGISTREMENTS")
    End Sub

    ''' <summary>
    ''' Colle les lignes dans l'écran d'import ouvert par le bouton Importer, puis les audite.
    ''' </summary>
    Private Function COLLER_ET_AUDITER(ByVal F As frmLiasse, ByVal ParamArray LIGNES() As String) As frmImportExcel
        F.btnImporter.PerformClick()
        Dim I As frmImportExcel = FORMULAIRES.frmImportExcel
        PATIENTER()
        ' '|' marks columns and becomes a tab, and each row ends in CRLF, as a spreadsheet copy
        ' would. The rows are then pasted and audited.
        Clipboard.SetText(String.Join(vbCrLf, LIGNES).Replace("|", vbTab) & vbCrLf)
        I.btnColler.PerformClick()
        I.btnAuditerLIgnes.PerformClick()
        Return I
    End Function

    ''' <summary>
    ''' Répond à la boîte « Enregistrer sous » que DIALOGUE ouvre pendant ACTION, avec FICHIER ;
    ''' rend le nom que la boîte proposait.
    ''' </summary>
    Private Function ENREGISTRER_SOUS(ByVal DIALOGUE As FileDialog, ByVal FICHIER As String, ByVal ACTION As Action) As String
        Dim PROPOSE As String = Nothing
        ' CHAMP reads non-public FileDialog fields by name through reflection. A 100 ms timer
        ' waits until the dialog's form is visible, records the proposed name, types FICHIER and
        ' presses the open/save button, all from inside the modal loop that ACTION starts.
        Dim CHAMP = Function(NOM As String) GetType(FileDialog).GetField(NOM, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(DIALOGUE)
        Dim MINUTERIE As New Timer With {.Interval = 100}
        AddHandler MINUTERIE.Tick, Sub()
                                       If CType(CHAMP("form"), Form).Visible Then
                                           MINUTERIE.Stop()
                                           PROPOSE = IO.Path.GetFileName(DIALOGUE.FileName)
                                           CType(CHAMP("fileNameComboBox"), ComboBox).Text = FICHIER
                                           CType(CHAMP("openSaveButton"), Button).PerformClick()
                                       End If
                                   End Sub
        ' The timer must start before ACTION, because the dialog blocks until the button closes
        ' it. Finally disposes the timer even if ACTION throws.
        MINUTERIE.Start()
        Try
            ACTION()
        Finally
            MINUTERIE.Dispose()
        End Try
        ' Stays Nothing when no dialog was seen.
        Return PROPOSE
    End Function

    <Fact>
    Public Sub CHOISIR_LA_DECLARATION_FAIT_SES_LIGNES_DU_CATALOGUE()
        P.OUVRIR_LIASSE("F6002")
        Dim F As frmLiasse = FORMULAIRES.frmLiasse
        F.btnRechercheDéclar.PerformClick()
        Dim L As frmListeChoix = FORMULAIRES.frmListeChoix
        PATIENTER()
        Assert.Equal(2, L.dtgvListeChoix.RowCount)
        ' The list shows both declarations; row 1 is DEC-B, and a cell in it is made current
        ' before the double click.
        L.dtgvListeChoix.CurrentCell = L.dtgvListeChoix(2, 1)
        ' Le double-clic tel que la grille le lève elle-même, et qu'elle achève après la fermeture.
        GetType(DataGridView).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(L.dtgvListeChoix, {EventArgs.Empty})
        PATIENTER()

        Assert.Equal("DEC-B", F.txtNumDéclar.Text)
        Assert.True(F.btnImporter.Enabled)
        ' Choosing DEC-B creates the 53 catalogue lines of F6002 with Net N 0 and cahier C2016,
        ' the first being F60020001 Capital social.
        Assert.Equal(53L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _004_DETAILS_LIASSES WHERE DET_DECLAR_ID = 'DEC-B' AND DET_LIASSE = 'F6002' AND DET_NET_N = 0 AND DET_CAHIER = 'C2016'"))
        Assert.Equal(53, F.dtgvDétailsLiasse.RowCount)
        Assert.Equal("F60020001", F.dtgvDétailsLiasse("DET_CODE_ENREGISTREMENT", 0).Value)
        Assert.Equal("Capital social", F.dtgvDétailsLiasse("DET_LIBELLE_ENREGISTREMENT", 0).Value)
    End Sub

    <Fact>
    Public Sub UN_IMPORT_COLLE_ARRIVE_DANS_LA_GRILLE_EN_F6002_ET_EN_F6001_A_SIX_COLONNES()
        Dim F As frmLiasse = OUVRIR("F6002", "DEC-A")
        ' Four columns make an F6002 import, the fourth being Net N-1. Both codes match existing
        ' lines, so the count stays 53.
        Dim I = COLLER_ET_AUDITER(F, "F60020001|Capital social|100000|90000", "F60020005|Emprunts|40000|45000")
        Assert.Equal("DET_NET_N_1", I.dtgvImportFromExcel.Columns(3).Name)
        Dim MESSAGES = REPONDRE_AUX_MESSAGES(Sub() I.btnImporterDonnées.PerformClick())

        Assert.StartsWith("Opération terminée avec succès.", MESSAGES.Single)
        Assert.Equal(100000.0, F.dtgvDétailsLiasse("DET_NET_N", 0).Value)
        Assert.Equal(90000.0, F.dtgvDétailsLiasse("DET_NET_N_1", 0).Value)
        Assert.Equal(40000.0, LIRE_BDD(CHEMIN, "SELECT DET_NET_N FROM _004_DETAILS_LIASSES WHERE DET_LIASSE = 'F6002' AND DET_CODE_ENREGISTREMENT = 'F60020005'"))
        Assert.Equal(53L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _004_DETAILS_LIASSES WHERE DET_LIASSE = 'F6002'"))
        ' The import log JI.txt in the application folder records the start and a seven-digit
        ' count of imported rows, here 0000002.
        Dim JOURNAL As String = IO.File.ReadAllText(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Quanelor Consult", "Quanelor Liasse", "JI.txt"))
        Assert.Contains("DEBUT DE L'IMPORTATION DE LIASSE", JOURNAL)
        Assert.Contains("NBRE D'ENREGISTREMENTS IMPORTES AVEC SUCCES : 0000002", JOURNAL)

        ' Une ligne que la base refuse fait échouer l'import, et la liasse enregistrée reste.
        LIRE_BDD(CHEMIN, "CREATE TRIGGER REFUS BEFORE INSERT ON _004_DETAILS_LIASSES WHEN NEW.DET_CODE_ENREGISTREMENT = 'F60020005' AND NEW.DET_NET_N = 0 BEGIN SELECT RAISE(ABORT, 'refusé'); END")
        I = COLLER_ET_AUDITER(F, "F60020005|Emprunts|7|7")
        MESSAGES = REPONDRE_AUX_MESSAGES(Sub() I.btnImporterDonnées.PerformClick())
        Assert.StartsWith("Opération terminée. Des erreurs existent.", MESSAGES.Last)
        Assert.Equal(40000.0, LIRE_BDD(CHEMIN, "SELECT DET_NET_N FROM _004_DETAILS_LIASSES WHERE DET_LIASSE = 'F6002' AND DET_CODE_ENREGISTREMENT = 'F60020005'"))
        Assert.Equal(53L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _004_DETAILS_LIASSES WHERE DET_LIASSE = 'F6002'"))
        LIRE_BDD(CHEMIN, "DROP TRIGGER REFUS")

        ' Collée de nouveau, la grille attend un nouvel audit ; vidée, elle n'importe rien.
        I = COLLER_ET_AUDITER(F, "F60020005|Emprunts|7|7")
        ' Pasting again disables the import button until the next audit. After Annuler the click
        ' imports nothing, and F60020005 keeps 40000.
        I.btnColler.PerformClick()
        Assert.False(I.btnImporterDonnées.Enabled)
        I.btnAuditerLIgnes.PerformClick()
        I.btnAnnuler.PerformClick()
        REPONDRE_AUX_MESSAGES(Sub() I.btnImporterDonnées.PerformClick())
        Assert.Equal(40000.0, LIRE_BDD(CHEMIN, "SELECT DET_NET_N FROM _004_DETAILS_LIASSES WHERE DET_LIASSE = 'F6002' AND DET_CODE_ENREGISTREMENT = 'F60020005'"))
        I.Close()
        F.Close()

        F = OUVRIR("F6001", "DEC-A")
        ' F6001 takes six columns: after code and label come gross N, depreciation N, net N and
        ' net N-1, in that order.
        I = COLLER_ET_AUDITER(F, "F60010001|Frais préliminaires|5000|1000|4000|3500")
        REPONDRE_AUX_MESSAGES(Sub() I.btnImporterDonnées.PerformClick())
        Assert.Equal(5000.0, F.dtgvDétailsLiasse("DET_BRUT_N", 0).Value)
        Assert.Equal(1000.0, F.dtgvDétailsLiasse("DET_AMORT_N", 0).Value)
        Assert.Equal(4000.0, F.dtgvDétailsLiasse("DET_NET_N", 0).Value)
        Assert.Equal(3500.0, F.dtgvDétailsLiasse("DET_NET_N_1", 0).Value)
    End Sub

    <Fact>
    Public Sub LE_BOUTON_MODELE_OUVRE_LE_MODELE_POSE_PAR_L_INSTALLATEUR()
        ' The template under the application folder's Templates directory is the file the Excel
        ' button must pass to the desktop opener.
        Dim MODELE As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Quanelor Consult", "Quanelor Liasse", "Templates", "Modèle F6002.xlt")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(MODELE))
        IO.File.WriteAllText(MODELE, "Code" & vbTab & "Libellé" & vbTab & "Net N" & vbTab & "Net N-1" & vbLf)
        ' Le programme de bureau qui ouvre les documents note ce qu'on lui donne.
        Dim BUREAU As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(BUREAU)
        ' The script writes its first argument to a temp file and then renames it, so the test
        ' never reads a half-written file. Putting its folder first in PATH makes it run instead
        ' of any system xdg-open.
        IO.File.WriteAllText(IO.Path.Combine(BUREAU, "xdg-open"), "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > ""$0.tmp"" && mv ""$0.tmp"" ""$0.appel""" & vbLf)
        Shell("chmod +x " & IO.Path.Combine(BUREAU, "xdg-open"), AppWinStyle.Hide, True)
        Environment.SetEnvironmentVariable("PATH", BUREAU & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Dim F As frmLiasse = OUVRIR("F6002", "DEC-A")
        F.btnImporter.PerformClick()
        PATIENTER()

        Dim MESSAGES = REPONDRE_AUX_MESSAGES(Sub() FORMULAIRES.frmImportExcel.btnExcel.PerformClick())
        Dim APPEL As String = IO.Path.Combine(BUREAU, "xdg-open.appel")
        ' Polls for up to five seconds, because the opener runs as a separate process.
        Dim FIN As Date = Now.AddSeconds(5)
        Do While Not IO.File.Exists(APPEL) And Now < FIN
            PATIENTER()
        Loop

        Assert.Empty(MESSAGES)
        ' No message box appears, and the exact template path is passed as the argument.
        Assert.Equal(MODELE, IO.File.ReadAllText(APPEL))
    End Sub

    <Fact>
    Public Sub L_APERCU_RECOIT_LES_LIGNES_DE_LA_DECLARATION_ET_DU_FORMULAIRE()
        ' DEC-B is filled so that any DEC-B row leaking into the DEC-A preview would fail the
        ' checks below.
        REMPLIR_DEC_B()
        Dim F As frmLiasse = OUVRIR("F6005", "DEC-A")
        F.btnApercu.PerformClick()
        Dim E As frmEtat = FORMULAIRES.frmEtat
        PATIENTER()

        ' The F6005 preview binds report crstLiasseF60021. Its first table joins detail lines with
        ' their catalogue rows, which supply OBJ_LIASSE.
        Assert.Same(E.crstLiasseF60021, E.CrystalReportViewer1.ReportSource)
        Dim LIGNES = CType(E.crstLiasseF60021.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow).ToList
        ' Les 107 lignes du F6005 moins l'identification F60050000, avec leur ligne du catalogue.
        Assert.Equal(106, LIGNES.Count)
        Assert.All(LIGNES, Sub(R)
                               Assert.Equal("DEC-A", R("DET_DECLAR_ID"))
                               Assert.Equal("F6005", R("OBJ_LIASSE"))
                           End Sub)
        Assert.Equal("F60050001", LIGNES(0)("DET_CODE_ENREGISTREMENT"))
    End Sub

    <Fact>
    Public Sub LE_FICHIER_XML_DU_F6005_DERRIERE_LE_CONTROLE_DE_LICENCE()
        Dim F As frmLiasse = OUVRIR("F6005", "DEC-A")
        ' Net N is 120 on F60050002, 30 on F60050045 and 200 on F60050054, and Net N-1 of
        ' F60050002 is -1.5. The XML writes amounts times 1000: 120 becomes 120000, 30 becomes
        ' 30000 and -1.5 becomes -1500, while 120 + 30 - 200 = -50 appears as -50000 on F60050955
        ' with resultat P.
        LIRE_BDD(CHEMIN, "UPDATE _004_DETAILS_LIASSES SET DET_NET_N = CASE DET_CODE_ENREGISTREMENT WHEN 'F60050002' THEN 120 WHEN 'F60050045' THEN 30 WHEN 'F60050054' THEN 200 ELSE 0 END, " &
                         "DET_NET_N_1 = CASE DET_CODE_ENREGISTREMENT WHEN 'F60050002' THEN -1.5 ELSE 0 END")
        ' Sans version définitive, rien n'est demandé ni écrit.
        Assert.StartsWith("Vous devrez avoir une version définitive", REPONDRE_AUX_MESSAGES(Sub() F.btnGénérer.PerformClick()).Single)

        ' Derrière le contrôle : le palier qu'a le programme une fois la licence référencée.
        REGLAGES.lblEMPType = MD55("PRO")
        ' A name containing & checks that the XML escapes it and parses back unchanged.
        LIRE_BDD(CHEMIN, "UPDATE _001_SOCIETES SET STE_RAISON = 'Dupont & Fils'")
        Dim FICHIER As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".xml")
        Dim PROPOSE As String = ENREGISTRER_SOUS(F.SaveFileDialog1, FICHIER, Sub() F.btnGénérer.PerformClick())

        ' The proposed name is form, matricule and year: 12345 padded to seven digits plus key A
        ' gives F6005-0012345A-2019.xml. The declarant id then adds B, M and establishment 0
        ' padded to 000.
        Assert.Equal("F6005-0012345A-2019.xml", PROPOSE)
        Dim XML As String = IO.File.ReadAllText(FICHIER)
        Dim RACINE = Global.System.Xml.Linq.XDocument.Parse(XML).Root
        Assert.Equal("F6005", RACINE.Name.LocalName)
        Assert.Contains("<lf:MatriculeFiscalDeclarant>0012345ABM000</lf:MatriculeFiscalDeclarant>", XML)
        Assert.Equal("Dupont & Fils", RACINE.Descendants().First(Function(E) E.Name.LocalName = "NometPrenomouRaisonSociale").Value)
        Assert.Contains("<lf:DateClotureExercice>31/12/2019</lf:DateClotureExercice>", XML)
        Assert.Contains("<lf:F60050000 categorie=""M"" codeformejuridique=""SC""/>", XML)
        Assert.Contains("<lf:F60050001 resultat=""B"" F60050002=""120000""/>", XML)
        Assert.Contains("<lf:F60050045>30000</lf:F60050045>", XML)
        Assert.Contains("<lf:F60050055 resultat=""P"" F60050955=""-50000""/>", XML)
        Assert.Contains("<lf:F60051001 resultat=""P"" F60051002=""-1500""/>", XML)
        Assert.Contains("<lf:F60051106>0</lf:F60051106>", XML)
    End Sub

    <Fact>
    Public Sub L_AUDIT_DU_F6005_MARQUE_UNE_LIGNE_FAUSSE()
        Dim F As frmLiasse = OUVRIR("F6005", "DEC-A")
        LIRE_BDD(CHEMIN, "UPDATE _004_DETAILS_LIASSES SET DET_NET_N = CASE DET_CODE_ENREGISTREMENT WHEN 'F60050002' THEN 10 WHEN 'F60050045' THEN 5 WHEN 'F60050054' THEN 20 WHEN 'F60050060' THEN 7 ELSE 0 END")
        ' Clearing and retyping the number makes the form reload DEC-A with the amounts just
        ' written.
        F.txtNumDéclar.Text = ""
        F.txtNumDéclar.Text = "DEC-A"

        F.btnAuditerDécompte.PerformClick()

        ' Résultat fiscal déficitaire (10 + 5 - 20 < 0) : la ligne F60050060 non nulle est marquée.
        Assert.Equal("F60050060", F.dtgvDétailsLiasse("DET_CODE_ENREGISTREMENT", 60).Value)
        ' Row 60 turns red with an explanatory comment and row 59 does not. The grid ends with 22
        ' columns, COMMENTAIRE among them.
        Assert.Equal(Color.Red, F.dtgvDétailsLiasse("DET_CODE_ENREGISTREMENT", 60).Style.ForeColor)
        Assert.StartsWith("Si le Résultat Fiscal est déficitaire", CStr(F.dtgvDétailsLiasse("COMMENTAIRE", 60).Value))
        Assert.NotEqual(Color.Red, F.dtgvDétailsLiasse("DET_CODE_ENREGISTREMENT", 59).Style.ForeColor)
        Assert.Equal(22, F.dtgvDétailsLiasse.ColumnCount)
    End Sub

    <Fact>
    Public Sub LA_COPIE_D_UNE_AUTRE_DECLARATION_REMPLIT_LA_LIASSE()
        REMPLIR_DEC_B()
        Dim F As frmLiasse = OUVRIR("F6002", "DEC-A")
        ' Copying DEC-B's N into DEC-A's N fills both Net N and Net N-1 line by line: F60020003
        ' gets 30 and 3, and the first grid row shows 10. The count stays 53.
        F.btnDupliquerLiasses.PerformClick()
        Dim D As frmDupliquer = FORMULAIRES.frmDupliquer
        PATIENTER()
        D.cmbDéclaration.Text = "DEC-B"
        D.cmbAnnéeSource.Text = "N"
        D.cmbAnnéeDestination.Text = "N"

        Assert.Equal("Opération terminée avec succès !", REPONDRE_AUX_MESSAGES(Sub() D.btnValider.PerformClick()).Single)
        Assert.Equal(30.0, LIRE_BDD(CHEMIN, "SELECT DET_NET_N FROM _004_DETAILS_LIASSES WHERE DET_DECLAR_ID = 'DEC-A' AND DET_CODE_ENREGISTREMENT = 'F60020003'"))
        Assert.Equal(3.0, LIRE_BDD(CHEMIN, "SELECT DET_NET_N_1 FROM _004_DETAILS_LIASSES WHERE DET_DECLAR_ID = 'DEC-A' AND DET_CODE_ENREGISTREMENT = 'F60020003'"))
        Assert.Equal(53L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _004_DETAILS_LIASSES WHERE DET_DECLAR_ID = 'DEC-A'"))
        Assert.Equal(10.0, F.dtgvDétailsLiasse("DET_NET_N", 0).Value)
    End Sub

    <Fact>
    Public Sub LE_DETAIL_D_UN_MONTANT_MONTRE_SES_COMPTES_AFFECTES()
        ' Only the first two rows are DEC-A, N and F60020001. The N_1 row, the DEC-B row and the
        ' F60020002 row must all stay out of the detail.
        LIRE_BDD(CHEMIN, "INSERT INTO _006_BALANCES_AFFECTEES (BAL_DOSSIER, BAL_EXERCICE, BAL_DECLAR_ID, BAL_N_OU_N_1, BAL_LIASSE_DETAILS, BAL_LIASSE_LIBELLE, BAL_LIASSE_COLONNE, BAL_COMPTE_ID, BAL_COMPTE_LIBELLE, BAL_SOLDE_DEBIT, BAL_SOLDE_CREDIT, BAL_LIASSE_MONTANT, BAL_PARAMETRAGE_ID) VALUES " &
                         "('D001', '2019', 'DEC-A', 'N', 'F60020001', 'Capital social', 'NET', '1012', 'Capital souscrit appelé', 0, 60000, 60000, 'P000'), " &
                         "('D001', '2019', 'DEC-A', 'N', 'F60020001', 'Capital social', 'NET', '1011', 'Capital souscrit non appelé', 0, 40000, 40000, 'P000'), " &
                         "('D001', '2019', 'DEC-A', 'N_1', 'F60020001', 'Capital social', 'NET', '1013', 'Capital N-1', 0, 1, 1, 'P000'), " &
                         "('D001', '2019', 'DEC-B', 'N', 'F60020001', 'Capital social', 'NET', '1014', 'Autre déclaration', 0, 1, 1, 'P000'), " &
                         "('D001', '2019', 'DEC-A', 'N', 'F60020002', 'Réserves', 'NET', '1061', 'Réserve légale', 0, 1, 1, 'P000')")
        Dim F As frmLiasse = OUVRIR("F6002", "DEC-A")
        F.dtgvDétailsLiasse.CurrentCell = F.dtgvDétailsLiasse("DET_NET_N", 0)
        F.ExaminerLeDétailBalanceDuMntantToolStripMenuItem.PerformClick()
        Dim M As frmDétailsDuMontant = FORMULAIRES.frmDétailsDuMontant
        PATIENTER()

        Dim GRILLE = M.dtgvBalanceComparée
        Assert.Equal(2, GRILLE.RowCount)
        ' Column 7 holds the account and column 11 the amount. Rows come in account order, 1011
        ' before 1012.
        Assert.Equal("1011", GRILLE(7, 0).Value)
        Assert.Equal("1012", GRILLE(7, 1).Value)
        Assert.Equal(60000.0, GRILLE(11, 1).Value)
    End Sub

    <Fact>
    Public Sub L_AUDIT_DE_L_IMPORT_CONTROLE_LE_CODE_LE_LIBELLE_ET_LES_MONTANTS()
        Dim F As frmLiasse = OUVRIR("F6002", "DEC-A")
        ' Each pasted row hits one rule: wrong form prefix (red), empty label (green in F6002),
        ' non-numeric Net N (green, replaced by 0) and a valid row (blue).
        Dim I = COLLER_ET_AUDITER(F, "F60010001|Capital|1|2", "F60020002||1|2", "F60020003|Résultat|abc|2", "F60020004|Total|1|2")
        Dim G = I.dtgvImportFromExcel

        Assert.Equal(Color.Red, G.Rows(0).DefaultCellStyle.ForeColor)
        Assert.Equal("Le champs 'Code Enregistrement' doit commencer par F6002", G("COMMENTAIRE", 0).Value)
        Assert.Equal(Color.Green, G.Rows(1).DefaultCellStyle.ForeColor)
        Assert.Equal("Le champs 'Libellé Enregistrement' ne doit pas être vide.", G("COMMENTAIRE", 1).Value)
        Assert.Equal(Color.Green, G.Rows(2).DefaultCellStyle.ForeColor)
        Assert.Equal("Le champs 'Net (N)' doit être de type double. Sera remplacé par '0.000'", G("COMMENTAIRE", 2).Value)
        Assert.Equal(Color.Blue, G.Rows(3).DefaultCellStyle.ForeColor)
        ' Une erreur bloquante arrête l'import avant toute écriture.
        Assert.Equal("Il existe encore des erreurs bloquantes, veuillez nettoyer les données à importer.", REPONDRE_AUX_MESSAGES(Sub() I.btnImporterDonnées.PerformClick()).Single)
        ' No line has a non-zero Net N, so nothing from the paste was written.
        Assert.Equal(0L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _004_DETAILS_LIASSES WHERE DET_NET_N <> 0"))
        I.Close()
        F.Close()

        ' En F6001, un libellé vide est bloquant.
        F = OUVRIR("F6001", "DEC-A")
        I = COLLER_ET_AUDITER(F, "F60010001||1|1|0|0")
        Assert.Equal(Color.Red, I.dtgvImportFromExcel.Rows(0).DefaultCellStyle.ForeColor)
    End Sub
End Class
