Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Data
Imports System.Data.OleDb

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFichier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAFBarreOutils As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAfBarreEtat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAfBarRaccoucis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripHor As System.Windows.Forms.ToolStrip
    Friend WithEvents tlstrpBtnConnecté As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnDéConnecté As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpTxtValeurFiltreMin As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripVert As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents InstallerTeamviewerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InstallerCrystalReportsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InstallerAnydeskToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuFinanciers As ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents tlstrpLblVersion As ToolStripLabel
    Friend WithEvents tlstrpBtnLancerMiseAJour As ToolStripButton

#Region "Propriétés"
    Public DTS01 As DataSet
    Public DTT01 As DataTable
    Public MATABLE_TEST As String
    Public TEST_CONNECTE As Boolean

    Public ACTIVE_FORM As Form
#End Region

    ''' <summary>
    ''' Closing is always cancelled here. The form stays open, and frmSauvegarde is shown with
    ''' TERMINER set, so that form takes over the shutdown sequence.
    ''' </summary>
    Private Sub frmPrincipal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        frmSauvegarde.TERMINER = True
        frmSauvegarde.Show()
    End Sub


    ''' <summary>
    ''' Startup runs in a fixed order. Paths and settings are resolved first, then the window is
    ''' laid out, then the licence is applied and the database is probed. Compaction, the update
    ''' check, the Crystal check and marketing run only when the probe succeeds.
    ''' </summary>
    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A failure while copying the decimal separator into settings is ignored, so loading
            ' carries on with whatever value was stored before.
            My.Settings.lblSeparateurDecimal = SEPARATEUR_DECIMAL.DecimalSeparator
        Catch ex As Exception

        End Try


        ' The backup folder is recomputed under My Documents and saved on every start, so any
        ' previously stored backup path is overwritten.
        Dim USER_DOWNLOAD_FOLDER = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Quanelor Backup\"
        My.Settings.lblPathMdbBackupDefaut = USER_DOWNLOAD_FOLDER
        My.Settings.Save()

        Dim lblPathMDBDefault As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Quanelor Consult\Quanelor Liasse\ALF 2017 - Balance.alb"
        Dim PATH_BDD = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Quanelor Consult\Quanelor Liasse\BDD\ALF 2017 - Balance.alb"

        ' PLACER_BDD_DANS_EMPLACEMENT_DEFAUT receives the copy under the BDD subfolder and the
        ' default location, before that location is recorded as lblPathMDBDefault.
        PLACER_BDD_DANS_EMPLACEMENT_DEFAUT(PATH_BDD, lblPathMDBDefault)
        My.Settings.lblPathMDBDefault = lblPathMDBDefault
        My.Settings.Save()
        ' The database path is resolved in order: a non-empty stored lblPathMDB is kept, otherwise
        ' the registry path is used, otherwise the default. PATH_MDB_SELON_REGISTRE is called
        ' twice, once to test for an empty result and once to read it.
        If My.Settings.lblPathMDB = "" Then
            If PATH_MDB_SELON_REGISTRE() = "" Then
                My.Settings.lblPathMDB = My.Settings.lblPathMDBDefault
                My.Settings.Save()
            Else
                My.Settings.lblPathMDB = PATH_MDB_SELON_REGISTRE()
                My.Settings.Save()
            End If
        End If
        'Code des dossiers électroniques
        My.Settings.lblCodeDossier = ""
        ' lblCodeDossier was just blanked, and this save persists it, so the dossier code never
        ' carries over from one session to the next.
        My.Settings.Save()
        'Affichage de la fenetre Readme
        Try
            'Affiche la fenêtre readme si elle n'est pas désactivée
            If My.Settings.NePlusAfficherExcuse = False Then
                ' The readme form appears unless NePlusAfficherExcuse is set. Any error while
                ' showing it is ignored.
                frmExcuse.Show()
            End If
        Catch ex As Exception
        End Try

        Me.Text = My.Application.Info.Title.Trim()

        'Ajout des filtres de date directment dans le menu
        ToolStripHor.Items.Add(New ToolStripControlHost(dtpDateDébut))
        ' The start and end date pickers are hosted inside the horizontal toolstrip and given the
        ' width of the minimum-value filter box. They start hidden, while lblEt stays visible
        ' between them.
        dtpDateDébut.Format = DateTimePickerFormat.Short
        dtpDateDébut.Width = tlstrpTxtValeurFiltreMin.Width
        dtpDateDébut.Visible = False

        ToolStripHor.Items.Add(New ToolStripControlHost(lblEt))
        lblEt.Visible = True


        ToolStripHor.Items.Add(New ToolStripControlHost(dtpDateFin))
        dtpDateFin.Format = DateTimePickerFormat.Short
        dtpDateFin.Width = tlstrpTxtValeurFiltreMin.Width
        dtpDateFin.Visible = False

        ACTIVE_FORM = Me

        ' The form is sized to fill the screen's working area, which excludes the taskbar.
        Me.Top = My.Computer.Screen.WorkingArea.Top
        Me.Left = My.Computer.Screen.WorkingArea.Left
        Me.Width = My.Computer.Screen.WorkingArea.Width
        Me.Height = My.Computer.Screen.WorkingArea.Height

        lblVersion.Text = "Version " & My.Application.Info.Version.ToString

        tlstrpLblVersion.Text = "Version " & My.Application.Info.Version.ToString

        ' btnAfficherMasquer sits below the menu strip, plus the toolbar when the panel has
        ' height. This runs before the licence branches below, which may collapse the panel
        ' afterwards, so the position reflects the panel height at this point.
        If TableLayoutPanel2.Height = 0 Then
            btnAfficherMasquer.Top = TableLayoutPanel2.Height + MenuStrip.Height
        Else
            btnAfficherMasquer.Top = TableLayoutPanel2.Height + MenuStrip.Height + ToolStripHor.Height
        End If
        ' The stored licence type is compared with MD55 of each known code. For PR, any
        ' sub-version other than MD55("DF") is treated as the demo and opens frmCommentRéférencer.
        ' DF and the Gold editions collapse TableLayoutPanel2 and relabel the toggle button
        ' "Afficher". A value matching no code leaves the labels untouched.
        Dim LICENCE_CLIENT_LIASSE As String = My.Settings.lblEMPType ' PRO , PME ,PR ,GROUP : 

        If LICENCE_CLIENT_LIASSE = MD55("PR") Then
            Dim SOUS_VERSION As String = My.Settings.lblSUSType ', CONS , DF
            If SOUS_VERSION <> MD55("DF") Then
                ' Licence DEMO
                lblVersionActuelle.Text = "Démo"
                frmCommentRéférencer.Show()
            ElseIf SOUS_VERSION = MD55("DF") Then
                ' etats financiers
                lblVersionActuelle.Text = "Etats Financiers"
                TableLayoutPanel2.Height = 0
                btnAfficherMasquer.Text = "Afficher"
            End If
        ElseIf LICENCE_CLIENT_LIASSE = MD55("PME") Then
            lblVersionActuelle.Text = "PME Gold"
            TableLayoutPanel2.Height = 0
            btnAfficherMasquer.Text = "Afficher"
        ElseIf LICENCE_CLIENT_LIASSE = MD55("GROUP") Then
            lblVersionActuelle.Text = "GROUP Gold"
            TableLayoutPanel2.Height = 0
            btnAfficherMasquer.Text = "Afficher"
        ElseIf LICENCE_CLIENT_LIASSE = MD55("PRO") Then
            lblVersionActuelle.Text = "PRO Gold"
            TableLayoutPanel2.Height = 0
            btnAfficherMasquer.Text = "Afficher"
        End If

        REMPLIR_NUMERO_LICENCE("LF")


        Try
            ' Connectivity is tested by loading _004_DETAILS_LIASSES with every
            ' field/operator/value slot left as Nothing. These are the same slots
            ' MODIFIER_CHAMPS_N_1_TABLE_ENREGISTREMENTS fills with its three filters. Any
            ' exception, such as a missing file or a missing table, marks the application as
            ' disconnected.
            MATABLE_TEST = "_004_DETAILS_LIASSES"
            Dim iTop As Integer = 0
            DTS01 = ConnexionBDD.DTS(My.Settings.lblPathMDB, MATABLE_TEST, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
            DTT01 = DTS01.Tables(MATABLE_TEST)
            TEST_CONNECTE = True
        Catch ex As Exception
            TEST_CONNECTE = False
        End Try

        mnuFichier.Enabled = True
        ToolStripHor.Enabled = True


        ' When disconnected, Exit Sub skips compaction, the update check, the Crystal check and
        ' LANCER_WEB_MARKETING.
        If TEST_CONNECTE = True Then
            tlstrpBtnConnecté.Visible = True
            tlstrpBtnDéConnecté.Visible = False
        Else
            tlstrpBtnConnecté.Visible = False
            tlstrpBtnDéConnecté.Visible = True
            Exit Sub

        End If


        Try

            ' The database is compacted into a sibling file named by appending "1", for example
            ' "ALF 2017 - Balance.alb1". Any leftover copy is deleted first so CompactDatabase can
            ' create it. Engine Type=5 selects the Jet 4 format. File.Replace then swaps the
            ' compacted file in without keeping a backup.
            Dim MONTEMPFILE As String = My.Settings.lblPathMDB
            MONTEMPFILE += "1"
            If File.Exists(MONTEMPFILE) Then File.Delete(MONTEMPFILE)
            Dim jro As New JRO.JetEngine
            jro.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data source = " + My.Settings.lblPathMDB + ";Jet OLEDB:Database Password = DB_PASSWORD_PLACEHOLDER", "Provider=Microsoft.Jet.OLEDB.4.0;Data source = " + MONTEMPFILE + ";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Password = DB_PASSWORD_PLACEHOLDER")
            File.Replace(MONTEMPFILE, My.Settings.lblPathMDB, Nothing)
        Catch ex As Exception
            ' A compaction failure is shown to the user, but startup continues with the
            ' uncompacted file.
            MsgBox(ex.Message)
        End Try

        DETECTER_SI_NOUVELLE_MISE_AJOUR_EXISTE()
        ' If CRYSTAL_EXIST reports false, frmCrystal opens with UTILITAIRE set to "CRYSTAL".
        If CRYSTAL_EXIST() = True Then
        Else
            frmCrystal.UTILITAIRE = "CRYSTAL"
            frmCrystal.Show()

        End If

        LANCER_WEB_MARKETING()
    End Sub

    Private Sub DETECTER_SI_NOUVELLE_MISE_AJOUR_EXISTE()
        Try
            Dim VERSION_ACTUELLE As String
            Dim VERSION_WEB As String
            Dim Html As System.IO.StreamReader
            Dim version_url As String
            Dim version_file As String


            version_file = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ALB_Version.txt"

            version_url = "http://www.quanelor.com/ALB_Version.txt"


            Try
                ' Any earlier copy is deleted so the download does not collide with an existing
                ' file. The error raised when no copy exists is ignored.
                Kill(version_file)
            Catch eee As Exception

            End Try
            My.Computer.Network.DownloadFile(version_url, version_file)
            ' The second argument turns off byte-order-mark detection, so the file is read with
            ' the reader's default encoding.
            Html = New System.IO.StreamReader(version_file, False)
            VERSION_WEB = Html.ReadToEnd()

            VERSION_ACTUELLE = My.Application.Info.Version.ToString

            Html.Close()
            Html.Dispose()

            Try
                ' The downloaded file is removed only after the reader is closed, because an open
                ' handle would block the delete.
                Kill(version_file)
            Catch eee As Exception

            End Try

            If VERSION_ACTUELLE <> VERSION_WEB Then
                ' Any failure in the outer Try, such as no network, is swallowed. The update
                ' button then keeps its current visibility.
                frmNotificationMAJ.Show()
                tlstrpBtnLancerMiseAJour.Visible = True
            Else

                tlstrpBtnLancerMiseAJour.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Loads the rows of TABLE that match CAHIER, LIASSE and CODE_ENREGISTREMENT by equality and
    ''' updates only the first one. If no row matches, Rows(0) throws and the message is shown. The
    ''' ByRef arguments are read but never reassigned.
    ''' </summary>
    Private Sub MODIFIER_CHAMPS_N_1_TABLE_ENREGISTREMENTS(ByRef TABLE As String, ByRef CAHIER As String, ByRef LIASSE As String, ByRef CODE_ENREGISTREMENT As String, ByRef OBJ_CODE_ENREGISTREMENT_NET_N_1 As String)
        Try
            Dim dts01_01 As DataSet = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE, "OBJ_CAHIER", "=", CAHIER, "OBJ_LIASSE", "=", LIASSE, "OBJ_CODE_ENREGISTREMENT", "=", CODE_ENREGISTREMENT, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
            Dim DTT01_01 As DataTable = dts01_01.Tables(TABLE)
            Dim dtr01 As DataRow = DTT01_01.Rows(0)
            dtr01("OBJ_CAHIER") = CAHIER
            dtr01("OBJ_LIASSE") = LIASSE
            dtr01("OBJ_CODE_ENREGISTREMENT") = CODE_ENREGISTREMENT
            dtr01("OBJ_CODE_ENREGISTREMENT_NET_N_1") = OBJ_CODE_ENREGISTREMENT_NET_N_1
            ' MODIFIER_ENREGISTREMENT_A_DATASET receives the edited row together with its dataset,
            ' table, database path and table name to write the change back.
            ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(dtr01, dts01_01, DTT01_01, My.Settings.lblPathMDB, TABLE)
            dts01_01.Clear()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "Menu déroulants"
    ''' <summary>
    ''' These window-menu handlers delegate arrangement of the MDI children to LayoutMdi.
    ''' </summary>
    Private Sub mnuFeCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeCascade.Click
        Me.LayoutMdi(MdiLayout.Cascade)

    End Sub

    Private Sub mnuFeMosaiqueVerticale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeMosaiqueVerticale.Click
        Me.LayoutMdi(MdiLayout.TileVertical)

    End Sub

    Private Sub mnuFeMosaiqueHorizontale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeMosaiqueHorizontale.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub mnuFeFermerTout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeFermerTout.Click
        Dim enfant As Form
        ' Each child receives its own Close call, so a child whose closing handler cancels stays
        ' open while the others still close.
        For Each enfant In Me.MdiChildren
            enfant.Close()
        Next
    End Sub

    Private Sub mnuFeRéorganiser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeRéorganiser.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub mnuAFBarreOutils_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAFBarreOutils.Click
        ' Each bar's visibility mirrors its menu item's Checked state at the moment of the click.
        ToolStripHor.Visible = mnuAFBarreOutils.Checked
    End Sub

    Private Sub mnuAfBarreEtat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAfBarreEtat.Click
        StatusStrip.Visible = mnuAfBarreEtat.Checked

    End Sub

    Private Sub mnuAfBarRaccoucis_Click(sender As System.Object, e As System.EventArgs) Handles mnuAfBarRaccoucis.Click
        ToolStripVert.Visible = mnuAfBarRaccoucis.Checked

    End Sub

#End Region


End Class
