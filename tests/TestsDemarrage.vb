''' <summary>
''' Le démarrage : la fenêtre principale s'ouvre sur sa base, avec ses menus, et compacte la base.
''' </summary>
Public Class TestsDemarrage
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance of this class for each test and disposes it afterwards, so
    ''' TOUT_FERMER runs after every test and the next test starts with the forms of this one
    ''' closed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        TOUT_FERMER()
    End Sub

    <Fact>
    Public Sub LA_FENETRE_PRINCIPALE_S_OUVRE_CONNECTEE_ET_COMPACTE_SA_BASE()
        ' The test writes into this base directly, before the main window opens it.
        Dim CHEMIN As String = BDD_DE_TEST()
        ' Des lignes écrites puis effacées laissent des pages libres que le compactage rend.
        LIRE_BDD(CHEMIN, "CREATE TABLE _ESSAI (X TEXT); WITH RECURSIVE N(I) AS (SELECT 1 UNION ALL SELECT I + 1 FROM N WHERE I < 5000) INSERT INTO _ESSAI SELECT hex(randomblob(100)) FROM N; DROP TABLE _ESSAI;")
        ' The size is taken after the drop. The later comparison therefore shows that opening the
        ' window shrank the file.
        Dim TAILLE_AVANT As Long = New IO.FileInfo(CHEMIN).Length
        ' La copie compactée qu'un démarrage interrompu a laissée n'empêche pas le compactage.
        IO.File.WriteAllText(CHEMIN & "1", "")

        Dim P = FORMULAIRES.frmPrincipal
        ' Showing the window runs the whole startup path. REPONDRE_AUX_MESSAGES returns the
        ' messages raised during it, and Assert.Empty requires that there are none.
        Assert.Empty(REPONDRE_AUX_MESSAGES(Sub()
                                               P.Show()
                                               PATIENTER()
                                           End Sub))

        Assert.Equal("BrileVan", P.Text)
        Assert.Contains(P.mnuFichier, P.MenuStrip.Items.Cast(Of ToolStripItem))
        Assert.Contains(P.mnuTraitements, P.MenuStrip.Items.Cast(Of ToolStripItem))
        Assert.Contains(P.mnuFiOuvrir, P.mnuFichier.DropDownItems.Cast(Of ToolStripItem))
        Assert.Equal("Version 1.0.0.0", P.tlstrpLblVersion.Text)
        Assert.StartsWith("LF", P.lblNumLicence.Text)
        Assert.NotEqual("LF0", P.lblNumLicence.Text)
        ' After startup, the decimal-separator setting must match the current culture.
        Assert.Equal(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, REGLAGES.lblSeparateurDecimal)
        Assert.True(P.tlstrpBtnConnecté.Visible)
        Assert.False(P.tlstrpBtnDéConnecté.Visible)
        ' A smaller file together with the leftover copy having disappeared shows that compaction
        ' ran in spite of that copy.
        Assert.True(New IO.FileInfo(CHEMIN).Length < TAILLE_AVANT)
        Assert.False(IO.File.Exists(CHEMIN & "1"))
        ' Compaction must keep the data, so this table's row count is checked after opening.
        Assert.Equal(461L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _000_LIASSE_ENREGISTREMENTS"))
    End Sub

    <Fact>
    Public Sub OUVRIR_UNE_BASE_SANS_DOSSIER_MONTRE_UN_CHOIX_VIDE_ET_NOTE_LA_VERSION()
        Dim CHEMIN As String = BDD_DE_TEST()
        Dim P = FORMULAIRES.frmPrincipal
        P.Show()
        PATIENTER()

        P.mnuFiOuvrir.PerformClick()
        PATIENTER()

        ' The chooser child is found by its caption. Changing that caption text breaks this
        ' lookup.
        Dim CHOIX As Form = P.MdiChildren.Single(Function(F) F.Text = "Choix Dossier ...")
        Dim GRILLE As DataGridView = CHOIX.Controls.OfType(Of DataGridView)().Single
        Assert.Equal(0, GRILLE.Rows.Count)
        Assert.Equal("Code Dossier", GRILLE.Columns(0).HeaderText)
        ' Opening the base records the version in _VERSIONS.
        Assert.Equal("1.0.0.0", LIRE_BDD(CHEMIN, "SELECT VER_VERSION FROM _VERSIONS"))
    End Sub

    <Fact>
    Public Sub SANS_BASE_LA_FENETRE_PRINCIPALE_SE_DIT_DECONNECTEE()
        ' A directory named with a fresh GUID under the temp folder gives a path that does not
        ' exist.
        Dim CHEMIN As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N"), "absente.alb")
        REGLAGES.lblPathMDB = CHEMIN
        Dim P = FORMULAIRES.frmPrincipal

        Dim MESSAGES = REPONDRE_AUX_MESSAGES(Sub()
                                                 P.Show()
                                                 PATIENTER()
                                             End Sub)

        ' Startup must report the missing base in a message containing "introuvable" and switch
        ' the status strip to its disconnected button.
        Assert.Contains(MESSAGES, Function(M) M.Contains("introuvable"))
        Assert.False(P.tlstrpBtnConnecté.Visible)
        Assert.True(P.tlstrpBtnDéConnecté.Visible)
        ' Startup must not create the missing base.
        Assert.False(IO.File.Exists(CHEMIN))
    End Sub
End Class
