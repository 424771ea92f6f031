' Menu and toolbar handlers for the main form, plus database, network and licence helpers. Most
' handlers set a property on another form and then show it. OUVRIR_LIASSE is the single entry
' point for the statement forms: the six menu items and six toolbar buttons all go through it, and
' it keeps the toolbar state and the window title in step. The database helpers load a filtered
' DataSet through ConnexionBDD and save each changed row back with the database path from
' My.Settings. The marketing path pings a public host first, derives a number from the disk
' serial, and falls back from a licence-specific page to a general one.
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Friend WithEvents tlstrpF6001 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpF6002 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpF6003 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpF6004AUT As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpF6005 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpF6004REF As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Sets the level field on every row matching the filter and saves each row separately, so
    ''' three matching rows cause three save calls. The level table filters on CAHIER as well; with
    ''' its default "" it only matches rows whose cahier equals the empty string. The details table
    ''' ignores CAHIER. Any other TABLE value does nothing, and so does a filter that matches no
    ''' rows.
    ''' </summary>
    Private Sub MODIFIER_NIVEAUX_LIASSE(ByRef TABLE As String, ByRef LIASSE As String, ByRef ENREGISTREMENT As String, ByRef NIVEAU As String, Optional ByRef CAHIER As String = "")

        Select Case TABLE

            Case "_000_LIASSE_ENREGISTREMENTS"
                Dim DTS_LIASSE As DataSet = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE, "OBJ_CAHIER", "=", CAHIER, "OBJ_LIASSE", "=", LIASSE, "OBJ_CODE_ENREGISTREMENT", "=", ENREGISTREMENT)
                Dim DTB_LIASSE As DataTable = DTS_LIASSE.Tables(TABLE)

                If DTB_LIASSE.Rows.Count = 0 Then Exit Sub

                Dim DTR_LIASSE As DataRow
                For i = 0 To DTB_LIASSE.Rows.Count - 1
                    DTR_LIASSE = DTB_LIASSE.Rows(i)
                    DTR_LIASSE.Item("OBJ_NIVEAU") = NIVEAU
                    ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(DTR_LIASSE, DTS_LIASSE, DTB_LIASSE, My.Settings.lblPathMDB, TABLE)
                Next

            Case "_004_DETAILS_LIASSES"
                Dim DTS_LIASSE As DataSet = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE, "DET_LIASSE", "=", LIASSE, "DET_CODE_ENREGISTREMENT", "=", ENREGISTREMENT)
                Dim DTB_LIASSE As DataTable = DTS_LIASSE.Tables(TABLE)

                If DTB_LIASSE.Rows.Count = 0 Then Exit Sub

                Dim DTR_LIASSE As DataRow
                For i = 0 To DTB_LIASSE.Rows.Count - 1
                    DTR_LIASSE = DTB_LIASSE.Rows(i)
                    DTR_LIASSE.Item("DET_NIVEAU") = NIVEAU
                    ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(DTR_LIASSE, DTS_LIASSE, DTB_LIASSE, My.Settings.lblPathMDB, TABLE)
                Next

        End Select
    End Sub

    ''' <summary>
    ''' Insert or update keyed on cahier plus code. With no match a new row is added; otherwise only
    ''' Rows(0) is overwritten, so any further duplicates stay unchanged. The key columns are
    ''' written back with the same values on update.
    ''' </summary>
    Private Sub AJOUTER_MODIFIER_CHAMPS_TABLE_RECAPS(ByRef TABLE As String, ByRef CAHIER As String, ByRef CODE As String, ByRef LIBELLE As String, ByRef TYPE As String, ByRef TAUX As String)
        Dim DTS_RECAP As DataSet = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE, "ENREG_CAHIER", "=", CAHIER, "ENREG_CODE", "=", CODE)
        Dim DTB_RECAP As DataTable = DTS_RECAP.Tables(TABLE)


        If DTB_RECAP.Rows.Count = 0 Then 'ON AJOUTE LE COMPTE !!!

            Dim DTR_RECAP As DataRow = DTB_RECAP.NewRow
            DTR_RECAP.Item("ENREG_CAHIER") = CAHIER
            DTR_RECAP.Item("ENREG_CODE") = CODE
            DTR_RECAP.Item("ENREG_LIBELLE") = LIBELLE
            DTR_RECAP.Item("ENREG_TYPE") = TYPE
            DTR_RECAP.Item("ENREG_TAUX") = TAUX
            ConnexionBDD.AJOUTER_ENREGISTREMENT_A_DATASET(DTR_RECAP, DTS_RECAP, DTB_RECAP, My.Settings.lblPathMDB, TABLE)

        Else

            Dim DTR_RECAP As DataRow = DTB_RECAP.Rows(0)
            DTR_RECAP.Item("ENREG_CAHIER") = CAHIER
            DTR_RECAP.Item("ENREG_CODE") = CODE
            DTR_RECAP.Item("ENREG_LIBELLE") = LIBELLE
            DTR_RECAP.Item("ENREG_TYPE") = TYPE
            DTR_RECAP.Item("ENREG_TAUX") = TAUX
            ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(DTR_RECAP, DTS_RECAP, DTB_RECAP, My.Settings.lblPathMDB, TABLE)

        End If

    End Sub

    ''' <summary>
    ''' Starts two updater executables from the application folder. Each one is in its own Try, so a
    ''' missing first executable only shows its message and the second is still attempted. The path
    ''' is wrapped in quotes because the file names contain spaces. Shell does not wait here, so
    ''' both processes can run at the same time.
    ''' </summary>
    Private Sub MisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpUpdate.Click
        Try
            Dim chemin As String = Application.StartupPath & "\" & "Quanelor Update.exe"
            Shell("""" & chemin & """", AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            Dim chemin As String = Application.StartupPath & "\" & "Quanelor Employeur Update.exe"
            Shell("""" & chemin & """", AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub mnuInGestionDesExercices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInGestionDesExercices.Click
        frmExercices.Show()
    End Sub

    Private Sub mnuFiAProposDossier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiAProposDossier.Click
        ' Mode flag set on the form before Show, so it is already in place when the form appears.
        frmAPropos.FORM_CREA_MODIF = "MODIF"
        frmAPropos.Show()
    End Sub

    Private Sub mnuFiQuitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiQuitter.Click
        Me.Close()
    End Sub


    Private Sub mnuEdJournal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdJournal.Click
        frmJournalImport.Show()
    End Sub

    Private Sub mnuInGestionDesTrimestres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInGestionDesTrimestres.Click
        frmDeclare.Show()
    End Sub

    Private Sub mnuTrLiasse6001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrLiasse6001.Click
        OUVRIR_LIASSE("F6001")
    End Sub

    Private Sub mnuTrLiasse6002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrLiasse6002.Click
        OUVRIR_LIASSE("F6002")
    End Sub

    Private Sub mnuTrLiasse6003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrLiasse6003.Click
        OUVRIR_LIASSE("F6003")
    End Sub

    Private Sub mnuTrLiasse6004Aut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrLiasse6004Aut.Click
        OUVRIR_LIASSE("F6004-AUT")
    End Sub

    Private Sub mnuTrLiasse6004Ref_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrLiasse6004Ref.Click
        OUVRIR_LIASSE("F6004-REF")
    End Sub

    Private Sub mnuTrLiasse6005_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrLiasse6005.Click
        OUVRIR_LIASSE("F6005")
    End Sub

    ''' <summary>
    ''' Records the statement code on the form before showing it, then disables the whole processing
    ''' menu. The toolbar button for the open statement is the only one left enabled, so the toolbar
    ''' handlers below can only reopen the current statement. An unknown code still shows the form
    ''' and disables the menu, but it changes no button and sets no title.
    ''' </summary>
    Public Sub OUVRIR_LIASSE(ByRef LIASSE As String)
        frmLiasse.LIASSE_EN_COURS = LIASSE
        frmLiasse.Show()
        mnuTraitements.Enabled = False

        Select Case LIASSE

            Case "F6001"
                tlstrpF6001.Enabled = True
                tlstrpF6002.Enabled = False
                tlstrpF6003.Enabled = False
                tlstrpF6004AUT.Enabled = False
                tlstrpF6004REF.Enabled = False
                tlstrpF6005.Enabled = False
                frmLiasse.Text = "Traitement Liasse - F6001 - Bilan - Actifs"

            Case "F6002"
                tlstrpF6001.Enabled = False
                tlstrpF6002.Enabled = True
                tlstrpF6003.Enabled = False
                tlstrpF6004AUT.Enabled = False
                tlstrpF6004REF.Enabled = False
                tlstrpF6005.Enabled = False
                frmLiasse.Text = "Traitement Liasse - F6002 - Bilan - Capitaux Propres et Passifs"

            Case "F6003"
                tlstrpF6001.Enabled = False
                tlstrpF6002.Enabled = False
                tlstrpF6003.Enabled = True
                tlstrpF6004AUT.Enabled = False
                tlstrpF6004REF.Enabled = False
                tlstrpF6005.Enabled = False
                frmLiasse.Text = "Traitement Liasse - F6003 - Etat de Résultat"

            Case "F6004-AUT"
                tlstrpF6001.Enabled = False
                tlstrpF6002.Enabled = False
                tlstrpF6003.Enabled = False
                tlstrpF6004AUT.Enabled = True
                tlstrpF6004REF.Enabled = False
                tlstrpF6005.Enabled = False
                frmLiasse.Text = "Traitement Liasse - F6004 - Etat des Flux - Modèle Autorisé"

            Case "F6004-REF"
                tlstrpF6001.Enabled = False
                tlstrpF6002.Enabled = False
                tlstrpF6003.Enabled = False
                tlstrpF6004AUT.Enabled = False
                tlstrpF6004REF.Enabled = True
                tlstrpF6005.Enabled = False
                frmLiasse.Text = "Traitement Liasse - F6004 - Etat des Flux - Modèle de Référence"

            Case "F6005"
                tlstrpF6001.Enabled = False
                tlstrpF6002.Enabled = False
                tlstrpF6003.Enabled = False
                tlstrpF6004AUT.Enabled = False
                tlstrpF6004REF.Enabled = False
                tlstrpF6005.Enabled = True
                frmLiasse.Text = "Traitement Liasse - F6005 - Tableau de détermination du Résultat Fiscal"

        End Select
    End Sub

    ''' <summary>
    ''' Shared by the processing menu item and a toolbar button.
    ''' </summary>
    Public Sub ImporterBalances()
        frmTraitBalances.Show()
    End Sub


    Private Sub tlstrpF6001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstrpF6001.Click
        OUVRIR_LIASSE("F6001")
    End Sub

    Private Sub tlstrpF6002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstrpF6002.Click
        OUVRIR_LIASSE("F6002")
    End Sub

    Private Sub tlstrpF6003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstrpF6003.Click
        OUVRIR_LIASSE("F6003")
    End Sub

    Private Sub tlstrpF6004AUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstrpF6004AUT.Click
        OUVRIR_LIASSE("F6004-AUT")
    End Sub

    Private Sub tlstrpF6004REF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstrpF6004REF.Click
        OUVRIR_LIASSE("F6004-REF")
    End Sub

    Private Sub tlstrpF6005_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstrpF6005.Click
        OUVRIR_LIASSE("F6005")
    End Sub


    Private Sub mnuReRécapEmployeur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Both identifiers are assigned before Show so the report form has them when it displays.
    ''' </summary>
    Public Sub VISUALISER_LIASSE(ByRef LIASSE_A_VISUALISER As String, ByRef DECLARATION_A_VISUALISER As String)

        frmEtat.LIASSE = LIASSE_A_VISUALISER
        frmEtat.DECLARATION_ID = DECLARATION_A_VISUALISER

        frmEtat.Show()

    End Sub

    Private Sub mnuTrVérifierFactures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrVérifierFactures.Click
        frmValidating.Show()
    End Sub

    Private Sub mnuTrImportBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrImportBalance.Click
        ImporterBalances()
    End Sub

    Private Sub tlstrpSaAnnexe7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstrpSaAnnexe7.Click
        ImporterBalances()
    End Sub

    Private Sub InstallerTeamviewerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallerTeamviewerToolStripMenuItem.Click

        ' One form serves each installer; the UTILITAIRE string selects which utility it handles
        ' and must be set before Show.
        frmCrystal.UTILITAIRE = "TEAMVIEWER"
        frmCrystal.Show()
    End Sub

    Private Sub InstallerCrystalReportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallerCrystalReportsToolStripMenuItem.Click

        frmCrystal.UTILITAIRE = "CRYSTAL"
        frmCrystal.Show()
    End Sub

    Private Sub InstallerAnydeskToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallerAnydeskToolStripMenuItem.Click

        frmCrystal.UTILITAIRE = "ANYDESK"
        frmCrystal.Show()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFinanciers.Click
        frmElaborationEF.Show()
    End Sub

    ''' <summary>
    ''' Does nothing when the ping fails. Left(...,3) takes the drive root of the executable path,
    ''' for example "C:\" from "C:\App\prog.exe", and that drive's serial is read. Abs removes a
    ''' negative sign, so -12345 becomes 12345. The number is then passed to a String parameter, so
    ''' the page name is built from its text form.
    ''' </summary>
    Private Sub LANCER_WEB_MARKETING()

        If _CONNEXION_IS_OK("www.google.com") = False Then Exit Sub
        Dim _NUMSERIE As Double
        _NUMSERIE = System.Math.Abs(NumSerieDisqueDur.RecupIdHdd(Microsoft.VisualBasic.Left(System.Environment.GetCommandLineArgs(0), 3)))
        AFFICHER_MESSAGE_SPECIQUE_LICENCE(_NUMSERIE)

    End Sub

    ''' <summary>
    ''' Tries the licence-specific page first and exits once it is shown. If that page is missing,
    ''' or showing it throws, control falls through to the general page. Every error is swallowed,
    ''' so the user sees nothing when both pages fail.
    ''' </summary>
    Private Sub AFFICHER_MESSAGE_SPECIQUE_LICENCE(ByVal _LICENCE As String)


        If _FICHIER_WEB_EXISTE("http://www.editeur.example/" & _LICENCE & ".html") = True Then

            Try
                frmMarketing.wbMarketing.Navigate("http://www.editeur.example/" & _LICENCE & ".html")
                ' Forces a full reload so a cached copy of the page is not displayed.
                frmMarketing.wbMarketing.Refresh(WebBrowserRefreshOption.Completely)
                frmMarketing.Show()

                Exit Sub
            Catch ex As Exception

            End Try

        End If


        If _FICHIER_WEB_EXISTE("http://www.editeur.example/QUANELOR.html") = True Then


            Try
                frmMarketing.wbMarketing.Navigate("http://www.editeur.example/QUANELOR.html")
                frmMarketing.wbMarketing.Refresh(WebBrowserRefreshOption.Completely)
                frmMarketing.Show()

            Catch ex As Exception

            End Try

        End If


    End Sub

    ''' <summary>
    ''' Ping throws when the name cannot be resolved or the network is unavailable; the Catch turns
    ''' that into False, so callers only ever receive a Boolean.
    ''' </summary>
    Private Function _CONNEXION_IS_OK(ByVal _ADRESSE As String) As Boolean

        Dim MACHINE_CONNECTEE As Boolean = False
        Try
            If My.Computer.Network.Ping(_ADRESSE) = False Then
                MACHINE_CONNECTEE = False
            Else
                MACHINE_CONNECTEE = True
            End If
        Catch
            MACHINE_CONNECTEE = False
        End Try

        Return MACHINE_CONNECTEE

    End Function

    ''' <summary>
    ''' Existence is tested by downloading the page into a fixed file in My Documents. The file is
    ''' deleted before the download because DownloadFile without the overwrite flag throws when the
    ''' destination already exists, which would wrongly report the page as missing. It is deleted
    ''' again afterwards. Any download error, such as an HTTP error status or a timeout, gives
    ''' False. When the result is True the page is later fetched a second time by the browser.
    ''' </summary>
    Private Function _FICHIER_WEB_EXISTE(ByVal _ADRESSE As String) As Boolean

        Dim FICHIER_EXISTE As Boolean = False
        Try

            Dim _FICHIER_LOCAL As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\AA.html"
            Dim _ADRESSE_WEB As String = _ADRESSE
            Try
                ' The delete errors are ignored on purpose, because the file is normally absent.
                Kill(_FICHIER_LOCAL)
            Catch ex As Exception

            End Try

            My.Computer.Network.DownloadFile(_ADRESSE_WEB, _FICHIER_LOCAL)

            Try
                Kill(_FICHIER_LOCAL)
            Catch ex As Exception

            End Try

            FICHIER_EXISTE = True

        Catch ex As Exception
            FICHIER_EXISTE = False

        End Try

        Return FICHIER_EXISTE

    End Function


    ''' <summary>
    ''' Overwrite is False, so an existing destination file is kept. The resulting exception is
    ''' swallowed together with every other copy error, and the caller gets no sign of success or
    ''' failure.
    ''' </summary>
    Private Sub PLACER_BDD_DANS_EMPLACEMENT_DEFAUT(ByVal _FICHIER_SOURCE As String, ByVal _FICHIER_DESTINATION As String)

        Try
            My.Computer.FileSystem.CopyFile(_FICHIER_SOURCE, _FICHIER_DESTINATION, False)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub tlstrpBtnLancerMiseAJour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstrpBtnLancerMiseAJour.Click
        frmLancerMAJ.Show()
    End Sub

    ''' <summary>
    ''' Reads the serial in the same way as LANCER_WEB_MARKETING. The label shows the prefix
    ''' followed by the number, so "XY" and 12345 display as "XY12345".
    ''' </summary>
    Private Sub REMPLIR_NUMERO_LICENCE(ByVal ABREV As String)

        Dim NUMSERIE As Double
        NUMSERIE = System.Math.Abs(NumSerieDisqueDur.RecupIdHdd(Microsoft.VisualBasic.Left(System.Environment.GetCommandLineArgs(0), 3)))
        lblNumLicence.Text = ABREV & NUMSERIE

    End Sub


End Class
