Imports BrileVan

''' <summary>
''' Les petites fenêtres de la fenêtre principale (journal d'import, utilitaires, référencement,
''' note de premier lancement, mises à jour) et ses menus Fenêtres et Affichage.
''' </summary>
Public Class TestsFenetres
    Implements IDisposable

    ''' <summary>
    ''' Closes every window, then puts back the two settings that tests here change (license type
    ''' and the note's "don't show again" flag), so the next test does not inherit them.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        TOUT_FERMER()
        REGLAGES.lblEMPType = ""
        REGLAGES.NePlusAfficherExcuse = False
    End Sub

    ''' <summary>
    ''' La fenêtre principale ouverte sur une base neuve, comme au démarrage.
    ''' </summary>
    Private Function DEMARRER() As frmPrincipal
        ' The base is prepared before Show, so the main window opens on the fresh base. PATIENTER
        ' then lets the startup windows (the note and the Crystal Reports installer) appear before
        ' any test looks at them.
        BDD_DE_TEST()
        Dim P = FORMULAIRES.frmPrincipal
        P.Show()
        PATIENTER()
        Return P
    End Function

    <Fact>
    Public Sub LE_JOURNAL_D_IMPORT_MONTRE_CE_QU_ECRIVENT_LES_IMPORTATIONS_LA_PLUS_RECENTE_EN_BAS()
        ' Le fichier que les importations de balances complètent, au chemin qu'elles lui donnent.
        IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Quanelor Consult", "Quanelor Liasse"))
        ' The two import calls below receive this exact path. Deleting it first leaves the journal
        ' with only their two entries; File.Delete does not throw when the file is absent.
        Dim JI As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Quanelor Consult\Quanelor Liasse\JI.txt"
        IO.File.Delete(JI)
        REGLAGES.lblExercice_En_Cours = "2019"
        ConnexionBDD.SW_ECRIRE_LANCEMENT_OPERATION_BALANCE("IMPORTATION", JI, "S01", "Société Une", "DECL-A", "N")
        ConnexionBDD.SW_ECRIRE_LANCEMENT_OPERATION_BALANCE("IMPORTATION", JI, "S01", "Société Une", "DECL-B", "N-1")
        Dim P = DEMARRER()

        P.mnuEdJournal.PerformClick()
        PATIENTER()

        Dim J = FORMULAIRES.frmJournalImport
        Assert.True(J.Visible)
        Assert.Same(P, J.MdiParent)
        Dim TEXTE As String = J.txtJournal.Text
        Assert.Contains("DEBUT DE L'IMPORTATION DE LA BALANCE", TEXTE)
        Assert.Contains("DOSSIER S01 - Société Une", TEXTE)
        Assert.Contains("EXERCICE 2019 - DECLARATION DECL-A - BALANCE DE L'ANNEE : N", TEXTE)
        Assert.True(TEXTE.IndexOf("DECL-A") < TEXTE.IndexOf("DECL-B"))
        ' The caret sits at the very end of the text, which is where the latest entry is.
        Assert.Equal(TEXTE.Length, J.txtJournal.SelectionStart)
    End Sub

    <Fact>
    Public Sub L_INSTALLATEUR_NOMME_L_UTILITAIRE_DEMANDE_ET_DIT_QUAND_SON_PROGRAMME_MANQUE()
        Dim P = DEMARRER()
        ' Sans Crystal Reports au registre, le démarrage propose déjà de l'installer.
        Dim C = FORMULAIRES.frmCrystal
        Assert.True(C.Visible)
        Assert.Equal("Crystal Reports", C.lblUtilitaire.Text)

        ' The same installer window is reused: asking for AnyDesk only relabels it, it does not
        ' open a second window.
        P.InstallerAnydeskToolStripMenuItem.PerformClick()
        PATIENTER()
        ' REPONDRE_AUX_MESSAGES runs the action and returns the texts of the message boxes it
        ' raised.
        Dim MESSAGES = REPONDRE_AUX_MESSAGES(Sub() C.btnValider.PerformClick())

        Assert.Equal("AnyDesk", C.lblUtilitaire.Text)
        Assert.Single(MESSAGES)
        Assert.Contains("AnyDesk est introuvable", MESSAGES(0))
        ' Backslashes in the message are turned into "/" so the text can be compared with a path
        ' that Path.Combine built with the platform's own separator.
        Assert.Contains(IO.Path.Combine(Application.StartupPath, "AnyDesk.exe"), MESSAGES(0).Replace("\", "/"))
        ' A missing program is only reported; the installer window stays open.
        Assert.True(C.Visible)
    End Sub

    <Fact>
    Public Sub LA_MISE_A_JOUR_DIT_QUAND_SON_PROGRAMME_MANQUE()
        Dim P = DEMARRER()

        P.tlstrpBtnLancerMiseAJour.PerformClick()
        PATIENTER()
        Dim L = FORMULAIRES.frmLancerMAJ
        Dim MESSAGES = REPONDRE_AUX_MESSAGES(Sub() L.btnValider.PerformClick())
        ' The notification window is not opened at startup here, so it is shown directly in order
        ' to test its own button.
        FORMULAIRES.frmNotificationMAJ.Show()
        MESSAGES.AddRange(REPONDRE_AUX_MESSAGES(Sub() FORMULAIRES.frmNotificationMAJ.btnValider.PerformClick()))

        Assert.Equal(2, MESSAGES.Count)
        ' Both routes, the launcher and the notification, give the same "not found" message, one
        ' each.
        Assert.All(MESSAGES, Sub(M) Assert.Contains("mise à jour est introuvable", M))
        Assert.True(L.Visible)
    End Sub

    <Fact>
    Public Sub EN_DEMONSTRATION_UN_CODE_FAUX_EST_REFUSE_POUR_CHAQUE_LICENCE_ET_RIEN_N_EST_DEBLOQUE()
        REGLAGES.lblEMPType = CRYPTAGE.MD55("PR")
        REGLAGES.lblSUSType = ""
        Dim P = DEMARRER()
        ' La version de démonstration dit au démarrage comment se référencer.
        Dim COMMENT = FORMULAIRES.frmCommentRéférencer
        Assert.True(COMMENT.Visible)
        Assert.Equal(P.lblNumLicence.Text, COMMENT.lblNuméroLicence.Text)

        COMMENT.btnValider.PerformClick()
        PATIENTER()

        Dim R = FORMULAIRES.frmRéférencement
        Assert.True(R.Visible)
        ' Exactly these four license kinds are offered, in this order.
        Assert.Equal({"PME Gold", "GROUP Gold", "PRO Gold", "ETATS FINANCIERS"}, R.cmbTypeRéférencement.Items.Cast(Of String).ToArray)
        ' The loop runs over a copy of the items while the selection is changed on each pass.
        For Each LICENCE As String In R.cmbTypeRéférencement.Items.Cast(Of String).ToList
            R.cmbTypeRéférencement.SelectedItem = LICENCE
            ' All five code fields are filled, which is what enables the validate button checked
            ' just below.
            R.txtCode1.Text = "ABCDE"
            R.txtCode2.Text = "12345"
            R.txtCode3.Text = "FGHIJ"
            R.txtCode4.Text = "67890"
            R.txtCode5.Text = "KLMNO"
            Assert.True(R.btnValider.Enabled)
            ' Each license kind rejects the same wrong code with exactly one message.
            Assert.Equal({"Veuillez vérifier votre Serial Number."}, REPONDRE_AUX_MESSAGES(Sub() R.btnValider.PerformClick()))
        Next

        ' Nothing was unlocked: the settings, the version label and the registry are all
        ' unchanged. Registry.GetValue with a Nothing default returns Nothing whether the key or
        ' the value is missing.
        Assert.Equal(CRYPTAGE.MD55("PR"), REGLAGES.lblEMPType)
        Assert.Equal("", REGLAGES.lblSUSType)
        Assert.Equal("Démo", P.lblVersionActuelle.Text)
        Assert.Null(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Quanelor Liasse", "RefCodEmp", Nothing))
        Assert.Null(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Quanelor Liasse", "RefCodSus", Nothing))
        Assert.True(R.Visible)
    End Sub

    <Fact>
    Public Sub L_AIDE_VIDEO_AFFICHE_L_ADRESSE_DE_LA_VIDEO_DE_CHAQUE_SUJET()
        Dim P = DEMARRER()
        ' From the main window's button the registration window opens, and its help button opens
        ' the video help.
        P.btnValider.PerformClick()
        PATIENTER()
        FORMULAIRES.frmRéférencement.btnHelp.PerformClick()
        PATIENTER()
        Dim V = FORMULAIRES.frmVideoHelp
        Assert.True(V.Visible)
        Assert.Same(P, V.MdiParent)
        Assert.Contains("numéro de licence", V.txtCommentaire.Text)
        ' The first address belongs to the default subject, the one whose text mentions the
        ' license number.
        Dim ADRESSES As New List(Of String) From {V.AxShockwaveFlash1.Text}

        For Each SUJET In {"A PROPOS", "IMPORTER", "EXERCICE", "DECLARE"}
            ' Each subject gets a window that is closed and asked for again. THEME is set before
            ' Show, and the test relies on the text and the address being filled from it when the
            ' window is displayed.
            V.Close()
            V = FORMULAIRES.frmVideoHelp
            V.THEME = SUJET
            V.Show()
            PATIENTER()
            Assert.NotEmpty(V.txtCommentaire.Text)
            ADRESSES.Add(V.AxShockwaveFlash1.Text)
        Next

        Assert.All(ADRESSES, Sub(A) Assert.StartsWith("https://www.youtube.com/v/", A))
        ' Default subject plus four: all five addresses must differ.
        Assert.Equal(5, ADRESSES.Distinct.Count)
    End Sub

    <Fact>
    Public Sub NE_PLUS_AFFICHER_LA_NOTE_VAUT_AUSSI_APRES_UN_REDEMARRAGE()
        REGLAGES.NePlusAfficherExcuse = False
        DEMARRER()
        Dim NOTE = FORMULAIRES.frmExcuse
        Assert.True(NOTE.Visible)

        ' Ticking the box must save the setting at once. Reload re-reads the saved settings, so a
        ' value that was only held in memory would fail this check.
        NOTE.CheckBox1.Checked = True
        REGLAGES.Reload()
        Assert.True(REGLAGES.NePlusAfficherExcuse)

        ' A full close and restart stands in for a new launch; the note must not reopen.
        TOUT_FERMER()
        DEMARRER()
        Assert.Empty(Application.OpenForms.OfType(Of frmExcuse))
    End Sub

    <Fact>
    Public Sub LE_MENU_FENETRES_DISPOSE_PUIS_FERME_LES_FENETRES_OUVERTES()
        ' Au démarrage s'ouvrent la note et l'installation de Crystal Reports ; le journal s'y ajoute.
        Dim P = DEMARRER()
        P.mnuEdJournal.PerformClick()
        PATIENTER()
        ' The client area of the MdiClient is the reference every tiling layout below is checked
        ' against.
        Dim CLIENT As Size = P.Controls.OfType(Of MdiClient).Single.ClientSize
        Dim ENFANTS As Form() = P.MdiChildren
        ' The note, the Crystal Reports installer and the journal.
        Assert.Equal(3, ENFANTS.Length)
        ' Le menu les nomme sous ses commandes, et y ramène celle qu'on choisit.
        P.mnuFenêtre.ShowDropDown()
        PATIENTER()
        ' Menu entries may carry a prefix before the window title, so the entries are matched by
        ' how their text ends.
        Dim LISTE = P.mnuFenêtre.DropDownItems.Cast(Of ToolStripItem).Where(Function(I) ENFANTS.Any(Function(F) I.Text.EndsWith(F.Text))).ToList
        P.mnuFenêtre.HideDropDown()
        Assert.Equal(3, LISTE.Count)
        LISTE.First(Function(I) I.Text.EndsWith(FORMULAIRES.frmCrystal.Text)).PerformClick()
        PATIENTER()
        Assert.Same(FORMULAIRES.frmCrystal, P.ActiveMdiChild)

        P.mnuFeCascade.PerformClick()
        PATIENTER()
        ' Cascade: the first window is at 0, and each next one moves by the same step on both
        ' axes. For example, a step of 22 gives tops and lefts 0, 22 and 44.
        Dim CASCADE = ENFANTS.Select(Function(F) F.Bounds).OrderBy(Function(B) B.Top).ToList
        Assert.Equal(0, CASCADE(0).Top)
        Assert.True(CASCADE(1).Top > 0)
        Assert.Equal(CASCADE(1).Top, CASCADE(1).Left)
        Assert.Equal(2 * CASCADE(1).Top, CASCADE(2).Top)
        Assert.Equal(2 * CASCADE(1).Left, CASCADE(2).Left)

        P.mnuFeMosaiqueVerticale.PerformClick()
        PATIENTER()
        ' Vertical tiling: each window spans the full client height, and the columns touch with no
        ' gap.
        Dim COLONNES = ENFANTS.Select(Function(F) F.Bounds).OrderBy(Function(B) B.Left).ToList
        Assert.All(COLONNES, Sub(B) Assert.Equal(New Integer() {0, CLIENT.Height}, {B.Top, B.Height}))
        Assert.Equal(COLONNES(0).Right, COLONNES(1).Left)
        Assert.Equal(COLONNES(1).Right, COLONNES(2).Left)

        P.mnuFeMosaiqueHorizontale.PerformClick()
        PATIENTER()
        ' Horizontal tiling: each window spans the full client width, and the rows touch with no
        ' gap.
        Dim LIGNES = ENFANTS.Select(Function(F) F.Bounds).OrderBy(Function(B) B.Top).ToList
        Assert.All(LIGNES, Sub(B) Assert.Equal(New Integer() {0, CLIENT.Width}, {B.Left, B.Width}))
        Assert.Equal(LIGNES(0).Bottom, LIGNES(1).Top)
        Assert.Equal(LIGNES(1).Bottom, LIGNES(2).Top)

        ' Une fenêtre réduite, déplacée, revient en bas à gauche ; les autres ne bougent pas. Mono
        ' rend la place de l'icône d'une fenêtre fille réduite dans RestoreBounds.
        Dim J = FORMULAIRES.frmJournalImport
        J.WindowState = FormWindowState.Minimized
        PATIENTER()
        J.Location = New Point(300, 200)
        PATIENTER()
        Assert.Equal(New Point(300, 200), J.RestoreBounds.Location)
        ' The bounds of the other windows are taken before arranging, to prove that arranging
        ' leaves them where they are.
        Dim AUTRES = ENFANTS.Where(Function(F) F IsNot J).Select(Function(F) F.Bounds).ToList
        P.mnuFeRéorganiser.PerformClick()
        PATIENTER()
        ' The icon goes to the bottom-left corner. For example, with a client height of 600 and an
        ' icon height of 30 it lands at (0, 570).
        Assert.Equal(New Point(0, CLIENT.Height - J.RestoreBounds.Height), J.RestoreBounds.Location)
        Assert.Equal(AUTRES, ENFANTS.Where(Function(F) F IsNot J).Select(Function(F) F.Bounds).ToList)

        ' Closing all windows must empty the MDI list and dispose every child, not merely hide it.
        P.mnuFeFermerTout.PerformClick()
        PATIENTER()
        Assert.Empty(P.MdiChildren)
        Assert.All(ENFANTS, Sub(F) Assert.True(F.IsDisposed))
    End Sub

    <Fact>
    Public Sub LE_MENU_AFFICHAGE_MONTRE_ET_CACHE_LES_BARRES()
        Dim P = DEMARRER()
        ' Each View menu entry is paired with the bar it shows or hides.
        Dim BARRES As New Dictionary(Of ToolStripMenuItem, Control) From {{P.mnuAFBarreOutils, P.ToolStripHor}, {P.mnuAfBarreEtat, P.StatusStrip}, {P.mnuAfBarRaccoucis, P.ToolStripVert}}

        For Each B In BARRES
            ' Each click toggles both the check mark and the visibility. The second click restores
            ' the shown state, so every pair starts from a checked, visible bar.
            B.Key.PerformClick()
            Assert.False(B.Key.Checked)
            Assert.False(B.Value.Visible)
            B.Key.PerformClick()
            Assert.True(B.Key.Checked)
            Assert.True(B.Value.Visible)
        Next
    End Sub

End Class
