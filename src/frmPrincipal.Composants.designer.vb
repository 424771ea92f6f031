Imports System.Windows.Forms
Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.mnuFichier = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiNouveauDossier = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiAProposDossier = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFiOuvrir = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiFermer = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFiUtilisateurs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiDroitsDaccès = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFiImprimer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiAperçu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiPrintSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFiCheminDeLaBaseDeDonnées = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiUtilaireDeSauvegarde = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFiChangerMotDePasse = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.InstallerTeamviewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InstallerCrystalReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InstallerAnydeskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFiQuitter = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdition = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdAnnuler = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdRétablir = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEdCouper = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdCopier = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdColler = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEdSelectionnerTout = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEdJournal = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAffichage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAFBarreOutils = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAfBarreEtat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAfBarRaccoucis = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInitialisations = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInGestionDesBénéficiaires = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInGestionDesExercices = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInGestionDesTrimestres = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTraitements = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrLiasse6001 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrLiasse6002 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrLiasse6003 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrLiasse6004Aut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrLiasse6004Ref = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrLiasse6005 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrAnnexe6 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrAnnexe7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTrSaisieRécapEmployeur = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTrFacturesEnSuspension = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTrVérifierAnnexes = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrVérifierFactures = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTrImportBalance = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFinanciers = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRestitutions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReRécapEmployeur = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe6 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReFacturesEnSuspension = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReReçuDépôtDeDéclaration = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFenêtre = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeCascade = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeMosaiqueVerticale = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeMosaiqueHorizontale = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeFermerTout = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeRéorganiser = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeSéparator = New System.Windows.Forms.ToolStripSeparator
        Me.menuFeExercice01 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice02 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice03 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice04 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice05 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice06 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice07 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice08 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice09 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice10 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice11 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice12 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice13 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice14 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice15 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpContents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpIndex = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpAboutQuanelor = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpAboutRèglement = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripHor = New System.Windows.Forms.ToolStrip
        Me.tlstrpLblVersion = New System.Windows.Forms.ToolStripLabel
        Me.tlstrpBtnLancerMiseAJour = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnConnecté = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnDéConnecté = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnOUvrirDossier = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnNouveauDossier = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnUsers = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnAccès = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnEnregistrer = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tlstrpBtnImprimer = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnAperçu = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tlstrpBtnAide = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tlstrpBtnAtteindrePremier = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnAtteindrePrécédent = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnAtteindreSuivant = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnAtteindreDernier = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnAjouter = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnSupprimer = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tlstrpBtnTriCroissant = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnTriDécroissant = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnFiltre = New System.Windows.Forms.ToolStripButton
        Me.tlstrpLblChampsTriFiltre = New System.Windows.Forms.ToolStripLabel
        Me.tlstrpCmbChampsdeTriFiltre = New System.Windows.Forms.ToolStripComboBox
        Me.tlstrpLblEntre = New System.Windows.Forms.ToolStripLabel
        Me.tlstrpTxtValeurFiltreMin = New System.Windows.Forms.ToolStripTextBox
        Me.tlstrpLblEt = New System.Windows.Forms.ToolStripLabel
        Me.tlstrpTxtValeurFiltreMax = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripVert = New System.Windows.Forms.ToolStrip
        Me.tlstrpSaisie = New System.Windows.Forms.ToolStripButton
        Me.tlstrpF6001 = New System.Windows.Forms.ToolStripButton
        Me.tlstrpF6002 = New System.Windows.Forms.ToolStripButton
        Me.tlstrpF6003 = New System.Windows.Forms.ToolStripButton
        Me.tlstrpF6004AUT = New System.Windows.Forms.ToolStripButton
        Me.tlstrpF6004REF = New System.Windows.Forms.ToolStripButton
        Me.tlstrpF6005 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.tlstrpSaAnnexe7 = New System.Windows.Forms.ToolStripButton
        Me.tlstrpSaRécapEmployeur = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnValider = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblNumLicence = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LinkLabMail = New System.Windows.Forms.LinkLabel
        Me.LinkLabSite = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.lblVersionActuelle = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnAfficherMasquer = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.ToolStripHor.SuspendLayout()
        Me.ToolStripVert.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.MenuStrip.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFichier, Me.mnuEdition, Me.mnuAffichage, Me.mnuInitialisations, Me.mnuTraitements, Me.mnuFinanciers, Me.mnuRestitutions, Me.mnuFenêtre, Me.mnuHelp})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.mnuFenêtre
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1185, 32)
        Me.MenuStrip.TabIndex = 8
        Me.MenuStrip.Text = "MenuStrip"
        '
        'mnuFichier
        '
        Me.mnuFichier.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFiNouveauDossier, Me.mnuFiAProposDossier, Me.ToolStripSeparator11, Me.mnuFiOuvrir, Me.mnuFiFermer, Me.ToolStripSeparator3, Me.mnuFiUtilisateurs, Me.mnuFiDroitsDaccès, Me.ToolStripSeparator4, Me.mnuFiImprimer, Me.mnuFiAperçu, Me.mnuFiPrintSetup, Me.ToolStripSeparator16, Me.mnuFiCheminDeLaBaseDeDonnées, Me.mnuFiUtilaireDeSauvegarde, Me.ToolStripSeparator5, Me.mnuFiChangerMotDePasse, Me.ToolStripSeparator21, Me.InstallerTeamviewerToolStripMenuItem, Me.InstallerCrystalReportsToolStripMenuItem, Me.InstallerAnydeskToolStripMenuItem, Me.ToolStripSeparator19, Me.mnuFiQuitter})
        Me.mnuFichier.Enabled = False
        Me.mnuFichier.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFichier.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.mnuFichier.Name = "mnuFichier"
        Me.mnuFichier.Size = New System.Drawing.Size(87, 28)
        Me.mnuFichier.Text = "&Fichier"
        '
        'mnuFiNouveauDossier
        '
        Me.mnuFiNouveauDossier.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFiNouveauDossier.Image = CType(resources.GetObject("mnuFiNouveauDossier.Image"), System.Drawing.Image)
        Me.mnuFiNouveauDossier.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFiNouveauDossier.Name = "mnuFiNouveauDossier"
        Me.mnuFiNouveauDossier.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuFiNouveauDossier.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiNouveauDossier.Text = "&Nouvelle Société"
        '
        'mnuFiAProposDossier
        '
        Me.mnuFiAProposDossier.Enabled = False
        Me.mnuFiAProposDossier.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFiAProposDossier.Name = "mnuFiAProposDossier"
        Me.mnuFiAProposDossier.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiAProposDossier.Text = "&A propos de votre Société"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(370, 6)
        '
        'mnuFiOuvrir
        '
        Me.mnuFiOuvrir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFiOuvrir.Image = CType(resources.GetObject("mnuFiOuvrir.Image"), System.Drawing.Image)
        Me.mnuFiOuvrir.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFiOuvrir.Name = "mnuFiOuvrir"
        Me.mnuFiOuvrir.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuFiOuvrir.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiOuvrir.Text = "&Ouvrir"
        '
        'mnuFiFermer
        '
        Me.mnuFiFermer.Enabled = False
        Me.mnuFiFermer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFiFermer.Name = "mnuFiFermer"
        Me.mnuFiFermer.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiFermer.Text = "&Fermer"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(370, 6)
        '
        'mnuFiUtilisateurs
        '
        Me.mnuFiUtilisateurs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFiUtilisateurs.Image = CType(resources.GetObject("mnuFiUtilisateurs.Image"), System.Drawing.Image)
        Me.mnuFiUtilisateurs.Name = "mnuFiUtilisateurs"
        Me.mnuFiUtilisateurs.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiUtilisateurs.Text = "&Utilisateurs"
        Me.mnuFiUtilisateurs.Visible = False
        '
        'mnuFiDroitsDaccès
        '
        Me.mnuFiDroitsDaccès.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFiDroitsDaccès.Image = CType(resources.GetObject("mnuFiDroitsDaccès.Image"), System.Drawing.Image)
        Me.mnuFiDroitsDaccès.Name = "mnuFiDroitsDaccès"
        Me.mnuFiDroitsDaccès.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiDroitsDaccès.Text = "&Droits d'accès"
        Me.mnuFiDroitsDaccès.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(370, 6)
        Me.ToolStripSeparator4.Visible = False
        '
        'mnuFiImprimer
        '
        Me.mnuFiImprimer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFiImprimer.Image = CType(resources.GetObject("mnuFiImprimer.Image"), System.Drawing.Image)
        Me.mnuFiImprimer.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFiImprimer.Name = "mnuFiImprimer"
        Me.mnuFiImprimer.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuFiImprimer.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiImprimer.Text = "&Imprimer"
        Me.mnuFiImprimer.Visible = False
        '
        'mnuFiAperçu
        '
        Me.mnuFiAperçu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFiAperçu.Image = CType(resources.GetObject("mnuFiAperçu.Image"), System.Drawing.Image)
        Me.mnuFiAperçu.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFiAperçu.Name = "mnuFiAperçu"
        Me.mnuFiAperçu.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiAperçu.Text = "Aperçu a&vant impression"
        Me.mnuFiAperçu.Visible = False
        '
        'mnuFiPrintSetup
        '
        Me.mnuFiPrintSetup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFiPrintSetup.Name = "mnuFiPrintSetup"
        Me.mnuFiPrintSetup.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiPrintSetup.Text = "Configuration de l'impression"
        Me.mnuFiPrintSetup.Visible = False
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(370, 6)
        Me.ToolStripSeparator16.Visible = False
        '
        'mnuFiCheminDeLaBaseDeDonnées
        '
        Me.mnuFiCheminDeLaBaseDeDonnées.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFiCheminDeLaBaseDeDonnées.Name = "mnuFiCheminDeLaBaseDeDonnées"
        Me.mnuFiCheminDeLaBaseDeDonnées.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiCheminDeLaBaseDeDonnées.Text = "&Chemin de la base de données"
        '
        'mnuFiUtilaireDeSauvegarde
        '
        Me.mnuFiUtilaireDeSauvegarde.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFiUtilaireDeSauvegarde.Name = "mnuFiUtilaireDeSauvegarde"
        Me.mnuFiUtilaireDeSauvegarde.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiUtilaireDeSauvegarde.Text = "Utilitaire de &Sauvegarde"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(370, 6)
        '
        'mnuFiChangerMotDePasse
        '
        Me.mnuFiChangerMotDePasse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFiChangerMotDePasse.Name = "mnuFiChangerMotDePasse"
        Me.mnuFiChangerMotDePasse.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiChangerMotDePasse.Text = "Changer &Mot de Passe"
        Me.mnuFiChangerMotDePasse.Visible = False
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(370, 6)
        '
        'InstallerTeamviewerToolStripMenuItem
        '
        Me.InstallerTeamviewerToolStripMenuItem.Name = "InstallerTeamviewerToolStripMenuItem"
        Me.InstallerTeamviewerToolStripMenuItem.Size = New System.Drawing.Size(373, 28)
        Me.InstallerTeamviewerToolStripMenuItem.Text = "Installer &Teamviewer"
        '
        'InstallerCrystalReportsToolStripMenuItem
        '
        Me.InstallerCrystalReportsToolStripMenuItem.Name = "InstallerCrystalReportsToolStripMenuItem"
        Me.InstallerCrystalReportsToolStripMenuItem.Size = New System.Drawing.Size(373, 28)
        Me.InstallerCrystalReportsToolStripMenuItem.Text = "Installer &Crystal Reports"
        '
        'InstallerAnydeskToolStripMenuItem
        '
        Me.InstallerAnydeskToolStripMenuItem.Name = "InstallerAnydeskToolStripMenuItem"
        Me.InstallerAnydeskToolStripMenuItem.Size = New System.Drawing.Size(373, 28)
        Me.InstallerAnydeskToolStripMenuItem.Text = "Installer &Anydesk"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(370, 6)
        Me.ToolStripSeparator19.Visible = False
        '
        'mnuFiQuitter
        '
        Me.mnuFiQuitter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFiQuitter.Name = "mnuFiQuitter"
        Me.mnuFiQuitter.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiQuitter.Text = "&Quitter"
        '
        'mnuEdition
        '
        Me.mnuEdition.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEdAnnuler, Me.mnuEdRétablir, Me.ToolStripSeparator6, Me.mnuEdCouper, Me.mnuEdCopier, Me.mnuEdColler, Me.ToolStripSeparator7, Me.mnuEdSelectionnerTout, Me.ToolStripSeparator17, Me.mnuEdJournal})
        Me.mnuEdition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuEdition.Name = "mnuEdition"
        Me.mnuEdition.Size = New System.Drawing.Size(87, 28)
        Me.mnuEdition.Text = "&Edition"
        '
        'mnuEdAnnuler
        '
        Me.mnuEdAnnuler.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuEdAnnuler.Image = CType(resources.GetObject("mnuEdAnnuler.Image"), System.Drawing.Image)
        Me.mnuEdAnnuler.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEdAnnuler.Name = "mnuEdAnnuler"
        Me.mnuEdAnnuler.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.mnuEdAnnuler.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdAnnuler.Text = "&Annuler"
        '
        'mnuEdRétablir
        '
        Me.mnuEdRétablir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuEdRétablir.Image = CType(resources.GetObject("mnuEdRétablir.Image"), System.Drawing.Image)
        Me.mnuEdRétablir.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEdRétablir.Name = "mnuEdRétablir"
        Me.mnuEdRétablir.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.mnuEdRétablir.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdRétablir.Text = "&Rétablir"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(302, 6)
        '
        'mnuEdCouper
        '
        Me.mnuEdCouper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuEdCouper.Image = CType(resources.GetObject("mnuEdCouper.Image"), System.Drawing.Image)
        Me.mnuEdCouper.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEdCouper.Name = "mnuEdCouper"
        Me.mnuEdCouper.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuEdCouper.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdCouper.Text = "Co&uper"
        '
        'mnuEdCopier
        '
        Me.mnuEdCopier.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuEdCopier.Image = CType(resources.GetObject("mnuEdCopier.Image"), System.Drawing.Image)
        Me.mnuEdCopier.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEdCopier.Name = "mnuEdCopier"
        Me.mnuEdCopier.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuEdCopier.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdCopier.Text = "&Copier"
        '
        'mnuEdColler
        '
        Me.mnuEdColler.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuEdColler.Image = CType(resources.GetObject("mnuEdColler.Image"), System.Drawing.Image)
        Me.mnuEdColler.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEdColler.Name = "mnuEdColler"
        Me.mnuEdColler.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mnuEdColler.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdColler.Text = "&Coller"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(302, 6)
        '
        'mnuEdSelectionnerTout
        '
        Me.mnuEdSelectionnerTout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuEdSelectionnerTout.Name = "mnuEdSelectionnerTout"
        Me.mnuEdSelectionnerTout.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuEdSelectionnerTout.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdSelectionnerTout.Text = "Sélectionner &tout"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(302, 6)
        '
        'mnuEdJournal
        '
        Me.mnuEdJournal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuEdJournal.Name = "mnuEdJournal"
        Me.mnuEdJournal.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdJournal.Text = "&Journal d'import"
        '
        'mnuAffichage
        '
        Me.mnuAffichage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAFBarreOutils, Me.mnuAfBarreEtat, Me.mnuAfBarRaccoucis, Me.ToolStripMenuItem1})
        Me.mnuAffichage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuAffichage.Name = "mnuAffichage"
        Me.mnuAffichage.Size = New System.Drawing.Size(109, 28)
        Me.mnuAffichage.Text = "&Affichage"
        '
        'mnuAFBarreOutils
        '
        Me.mnuAFBarreOutils.Checked = True
        Me.mnuAFBarreOutils.CheckOnClick = True
        Me.mnuAFBarreOutils.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAFBarreOutils.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuAFBarreOutils.Name = "mnuAFBarreOutils"
        Me.mnuAFBarreOutils.Size = New System.Drawing.Size(275, 28)
        Me.mnuAFBarreOutils.Text = "Barre d'&outils"
        '
        'mnuAfBarreEtat
        '
        Me.mnuAfBarreEtat.Checked = True
        Me.mnuAfBarreEtat.CheckOnClick = True
        Me.mnuAfBarreEtat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAfBarreEtat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuAfBarreEtat.Name = "mnuAfBarreEtat"
        Me.mnuAfBarreEtat.Size = New System.Drawing.Size(275, 28)
        Me.mnuAfBarreEtat.Text = "&Barre d'état"
        '
        'mnuAfBarRaccoucis
        '
        Me.mnuAfBarRaccoucis.Checked = True
        Me.mnuAfBarRaccoucis.CheckOnClick = True
        Me.mnuAfBarRaccoucis.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAfBarRaccoucis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuAfBarRaccoucis.Name = "mnuAfBarRaccoucis"
        Me.mnuAfBarRaccoucis.Size = New System.Drawing.Size(275, 28)
        Me.mnuAfBarRaccoucis.Text = "Barre des &raccourcis"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Checked = True
        Me.ToolStripMenuItem1.CheckOnClick = True
        Me.ToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(275, 28)
        Me.ToolStripMenuItem1.Text = "Carré Suivez nous ..."
        Me.ToolStripMenuItem1.Visible = False
        '
        'mnuInitialisations
        '
        Me.mnuInitialisations.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInGestionDesBénéficiaires, Me.ToolStripSeparator14, Me.mnuInGestionDesExercices, Me.mnuInGestionDesTrimestres})
        Me.mnuInitialisations.Enabled = False
        Me.mnuInitialisations.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuInitialisations.Name = "mnuInitialisations"
        Me.mnuInitialisations.Size = New System.Drawing.Size(140, 28)
        Me.mnuInitialisations.Text = "&Initialisations"
        '
        'mnuInGestionDesBénéficiaires
        '
        Me.mnuInGestionDesBénéficiaires.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuInGestionDesBénéficiaires.Name = "mnuInGestionDesBénéficiaires"
        Me.mnuInGestionDesBénéficiaires.Size = New System.Drawing.Size(317, 28)
        Me.mnuInGestionDesBénéficiaires.Text = "&Gestion des &Bénéficiaires"
        Me.mnuInGestionDesBénéficiaires.Visible = False
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(314, 6)
        Me.ToolStripSeparator14.Visible = False
        '
        'mnuInGestionDesExercices
        '
        Me.mnuInGestionDesExercices.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuInGestionDesExercices.Name = "mnuInGestionDesExercices"
        Me.mnuInGestionDesExercices.Size = New System.Drawing.Size(317, 28)
        Me.mnuInGestionDesExercices.Text = "Gestion des &Exercices"
        '
        'mnuInGestionDesTrimestres
        '
        Me.mnuInGestionDesTrimestres.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuInGestionDesTrimestres.Name = "mnuInGestionDesTrimestres"
        Me.mnuInGestionDesTrimestres.Size = New System.Drawing.Size(317, 28)
        Me.mnuInGestionDesTrimestres.Text = "Gestion des &Déclarations"
        '
        'mnuTraitements
        '
        Me.mnuTraitements.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTrLiasse6001, Me.mnuTrLiasse6002, Me.mnuTrLiasse6003, Me.mnuTrLiasse6004Aut, Me.mnuTrLiasse6004Ref, Me.mnuTrLiasse6005, Me.mnuTrAnnexe6, Me.mnuTrAnnexe7, Me.ToolStripSeparator18, Me.mnuTrSaisieRécapEmployeur, Me.ToolStripSeparator12, Me.mnuTrFacturesEnSuspension, Me.ToolStripSeparator13, Me.mnuTrVérifierAnnexes, Me.mnuTrVérifierFactures, Me.ToolStripSeparator20, Me.mnuTrImportBalance})
        Me.mnuTraitements.Enabled = False
        Me.mnuTraitements.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuTraitements.Name = "mnuTraitements"
        Me.mnuTraitements.Size = New System.Drawing.Size(131, 28)
        Me.mnuTraitements.Text = "&Traitements"
        '
        'mnuTrLiasse6001
        '
        Me.mnuTrLiasse6001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuTrLiasse6001.Name = "mnuTrLiasse6001"
        Me.mnuTrLiasse6001.Size = New System.Drawing.Size(402, 28)
        Me.mnuTrLiasse6001.Text = "Bilan - &Actifs"
        '
        'mnuTrLiasse6002
        '
        Me.mnuTrLiasse6002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuTrLiasse6002.Name = "mnuTrLiasse6002"
        Me.mnuTrLiasse6002.Size = New System.Drawing.Size(402, 28)
        Me.mnuTrLiasse6002.Text = "Bilan - C.P et &Passifs"
        '
        'mnuTrLiasse6003
        '
        Me.mnuTrLiasse6003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuTrLiasse6003.Name = "mnuTrLiasse6003"
        Me.mnuTrLiasse6003.Size = New System.Drawing.Size(402, 28)
        Me.mnuTrLiasse6003.Text = "Etat de &Résultat"
        '
        'mnuTrLiasse6004Aut
        '
        Me.mnuTrLiasse6004Aut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuTrLiasse6004Aut.Name = "mnuTrLiasse6004Aut"
        Me.mnuTrLiasse6004Aut.Size = New System.Drawing.Size(402, 28)
        Me.mnuTrLiasse6004Aut.Text = "Etat des &Flux (Mod. Autorisé)"
        '
        'mnuTrLiasse6004Ref
        '
        Me.mnuTrLiasse6004Ref.Name = "mnuTrLiasse6004Ref"
        Me.mnuTrLiasse6004Ref.Size = New System.Drawing.Size(402, 28)
        Me.mnuTrLiasse6004Ref.Text = "Etat des &Flux (Mod. de Référence)"
        '
        'mnuTrLiasse6005
        '
        Me.mnuTrLiasse6005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuTrLiasse6005.Name = "mnuTrLiasse6005"
        Me.mnuTrLiasse6005.Size = New System.Drawing.Size(402, 28)
        Me.mnuTrLiasse6005.Text = "&Décompte Fiscal"
        '
        'mnuTrAnnexe6
        '
        Me.mnuTrAnnexe6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuTrAnnexe6.Name = "mnuTrAnnexe6"
        Me.mnuTrAnnexe6.Size = New System.Drawing.Size(402, 28)
        Me.mnuTrAnnexe6.Text = "Saisie Annexe &6"
        Me.mnuTrAnnexe6.Visible = False
        '
        'mnuTrAnnexe7
        '
        Me.mnuTrAnnexe7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuTrAnnexe7.Name = "mnuTrAnnexe7"
        Me.mnuTrAnnexe7.Size = New System.Drawing.Size(402, 28)
        Me.mnuTrAnnexe7.Text = "Saisie Annexe &7"
        Me.mnuTrAnnexe7.Visible = False
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(399, 6)
        Me.ToolStripSeparator18.Visible = False
        '
        'mnuTrSaisieRécapEmployeur
        '
        Me.mnuTrSaisieRécapEmployeur.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuTrSaisieRécapEmployeur.Name = "mnuTrSaisieRécapEmployeur"
        Me.mnuTrSaisieRécapEmployeur.Size = New System.Drawing.Size(402, 28)
        Me.mnuTrSaisieRécapEmployeur.Text = "Saisie Récap. Employeur"
        Me.mnuTrSaisieRécapEmployeur.Visible = False
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(399, 6)
        Me.ToolStripSeparator12.Visible = False
        '
        'mnuTrFacturesEnSuspension
        '
        Me.mnuTrFacturesEnSuspension.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuTrFacturesEnSuspension.Name = "mnuTrFacturesEnSuspension"
        Me.mnuTrFacturesEnSuspension.Size = New System.Drawing.Size(402, 28)
        Me.mnuTrFacturesEnSuspension.Text = "Factures en &Suspension"
        Me.mnuTrFacturesEnSuspension.Visible = False
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(399, 6)
        Me.ToolStripSeparator13.Visible = False
        '
        'mnuTrVérifierAnnexes
        '
        Me.mnuTrVérifierAnnexes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuTrVérifierAnnexes.Name = "mnuTrVérifierAnnexes"
        Me.mnuTrVérifierAnnexes.Size = New System.Drawing.Size(402, 28)
        Me.mnuTrVérifierAnnexes.Text = "Vérifier &Annexes Employeur"
        Me.mnuTrVérifierAnnexes.Visible = False
        '
        'mnuTrVérifierFactures
        '
        Me.mnuTrVérifierFactures.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuTrVérifierFactures.Name = "mnuTrVérifierFactures"
        Me.mnuTrVérifierFactures.Size = New System.Drawing.Size(402, 28)
        Me.mnuTrVérifierFactures.Text = "Vérifier &Factures en suspension"
        Me.mnuTrVérifierFactures.Visible = False
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(399, 6)
        '
        'mnuTrImportBalance
        '
        Me.mnuTrImportBalance.Name = "mnuTrImportBalance"
        Me.mnuTrImportBalance.Size = New System.Drawing.Size(402, 28)
        Me.mnuTrImportBalance.Text = "Importation de &Balances"
        '
        'mnuFinanciers
        '
        Me.mnuFinanciers.Enabled = False
        Me.mnuFinanciers.ForeColor = System.Drawing.Color.Blue
        Me.mnuFinanciers.Name = "mnuFinanciers"
        Me.mnuFinanciers.Size = New System.Drawing.Size(171, 28)
        Me.mnuFinanciers.Text = "Etats &Financiers"
        '
        'mnuRestitutions
        '
        Me.mnuRestitutions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReRécapEmployeur, Me.mnuReAnnexe1, Me.mnuReAnnexe2, Me.mnuReAnnexe3, Me.mnuReAnnexe4, Me.mnuReAnnexe5, Me.mnuReAnnexe6, Me.mnuReAnnexe7, Me.ToolStripSeparator15, Me.mnuReFacturesEnSuspension, Me.mnuReReçuDépôtDeDéclaration})
        Me.mnuRestitutions.Enabled = False
        Me.mnuRestitutions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuRestitutions.Name = "mnuRestitutions"
        Me.mnuRestitutions.Size = New System.Drawing.Size(129, 28)
        Me.mnuRestitutions.Text = "&Restitutions"
        Me.mnuRestitutions.Visible = False
        '
        'mnuReRécapEmployeur
        '
        Me.mnuReRécapEmployeur.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuReRécapEmployeur.Name = "mnuReRécapEmployeur"
        Me.mnuReRécapEmployeur.Size = New System.Drawing.Size(329, 28)
        Me.mnuReRécapEmployeur.Text = "Bilan - &Actifs"
        '
        'mnuReAnnexe1
        '
        Me.mnuReAnnexe1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuReAnnexe1.Name = "mnuReAnnexe1"
        Me.mnuReAnnexe1.Size = New System.Drawing.Size(329, 28)
        Me.mnuReAnnexe1.Text = "Bilan - C.P et &Passifs"
        '
        'mnuReAnnexe2
        '
        Me.mnuReAnnexe2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuReAnnexe2.Name = "mnuReAnnexe2"
        Me.mnuReAnnexe2.Size = New System.Drawing.Size(329, 28)
        Me.mnuReAnnexe2.Text = "Etat de &Résultat"
        '
        'mnuReAnnexe3
        '
        Me.mnuReAnnexe3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuReAnnexe3.Name = "mnuReAnnexe3"
        Me.mnuReAnnexe3.Size = New System.Drawing.Size(329, 28)
        Me.mnuReAnnexe3.Text = "Etat des &Flux de trésorerie"
        '
        'mnuReAnnexe4
        '
        Me.mnuReAnnexe4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuReAnnexe4.Name = "mnuReAnnexe4"
        Me.mnuReAnnexe4.Size = New System.Drawing.Size(329, 28)
        Me.mnuReAnnexe4.Text = "&Décompte Fiscal"
        '
        'mnuReAnnexe5
        '
        Me.mnuReAnnexe5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuReAnnexe5.Name = "mnuReAnnexe5"
        Me.mnuReAnnexe5.Size = New System.Drawing.Size(329, 28)
        Me.mnuReAnnexe5.Text = "Annexe &5"
        Me.mnuReAnnexe5.Visible = False
        '
        'mnuReAnnexe6
        '
        Me.mnuReAnnexe6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuReAnnexe6.Name = "mnuReAnnexe6"
        Me.mnuReAnnexe6.Size = New System.Drawing.Size(329, 28)
        Me.mnuReAnnexe6.Text = "Annexe &6"
        Me.mnuReAnnexe6.Visible = False
        '
        'mnuReAnnexe7
        '
        Me.mnuReAnnexe7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuReAnnexe7.Name = "mnuReAnnexe7"
        Me.mnuReAnnexe7.Size = New System.Drawing.Size(329, 28)
        Me.mnuReAnnexe7.Text = "Annexe &7"
        Me.mnuReAnnexe7.Visible = False
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(326, 6)
        Me.ToolStripSeparator15.Visible = False
        '
        'mnuReFacturesEnSuspension
        '
        Me.mnuReFacturesEnSuspension.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuReFacturesEnSuspension.Name = "mnuReFacturesEnSuspension"
        Me.mnuReFacturesEnSuspension.Size = New System.Drawing.Size(329, 28)
        Me.mnuReFacturesEnSuspension.Text = "Factures en &Suspension"
        Me.mnuReFacturesEnSuspension.Visible = False
        '
        'mnuReReçuDépôtDeDéclaration
        '
        Me.mnuReReçuDépôtDeDéclaration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuReReçuDépôtDeDéclaration.Name = "mnuReReçuDépôtDeDéclaration"
        Me.mnuReReçuDépôtDeDéclaration.Size = New System.Drawing.Size(329, 28)
        Me.mnuReReçuDépôtDeDéclaration.Text = "Reçu Dépôt de déclaration"
        Me.mnuReReçuDépôtDeDéclaration.Visible = False
        '
        'mnuFenêtre
        '
        Me.mnuFenêtre.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFeCascade, Me.mnuFeMosaiqueVerticale, Me.mnuFeMosaiqueHorizontale, Me.mnuFeFermerTout, Me.mnuFeRéorganiser, Me.mnuFeSéparator, Me.menuFeExercice01, Me.menuFeExercice02, Me.menuFeExercice03, Me.menuFeExercice04, Me.menuFeExercice05, Me.menuFeExercice06, Me.menuFeExercice07, Me.menuFeExercice08, Me.menuFeExercice09, Me.menuFeExercice10, Me.menuFeExercice11, Me.menuFeExercice12, Me.menuFeExercice13, Me.menuFeExercice14, Me.menuFeExercice15})
        Me.mnuFenêtre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFenêtre.Name = "mnuFenêtre"
        Me.mnuFenêtre.Size = New System.Drawing.Size(105, 28)
        Me.mnuFenêtre.Text = "F&enêtres"
        '
        'mnuFeCascade
        '
        Me.mnuFeCascade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFeCascade.Image = CType(resources.GetObject("mnuFeCascade.Image"), System.Drawing.Image)
        Me.mnuFeCascade.Name = "mnuFeCascade"
        Me.mnuFeCascade.Size = New System.Drawing.Size(295, 28)
        Me.mnuFeCascade.Text = "&Cascade"
        '
        'mnuFeMosaiqueVerticale
        '
        Me.mnuFeMosaiqueVerticale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFeMosaiqueVerticale.Name = "mnuFeMosaiqueVerticale"
        Me.mnuFeMosaiqueVerticale.Size = New System.Drawing.Size(295, 28)
        Me.mnuFeMosaiqueVerticale.Text = "Mosaïque &verticale"
        '
        'mnuFeMosaiqueHorizontale
        '
        Me.mnuFeMosaiqueHorizontale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFeMosaiqueHorizontale.Image = CType(resources.GetObject("mnuFeMosaiqueHorizontale.Image"), System.Drawing.Image)
        Me.mnuFeMosaiqueHorizontale.Name = "mnuFeMosaiqueHorizontale"
        Me.mnuFeMosaiqueHorizontale.Size = New System.Drawing.Size(295, 28)
        Me.mnuFeMosaiqueHorizontale.Text = "Mosaïque &horizontale"
        '
        'mnuFeFermerTout
        '
        Me.mnuFeFermerTout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFeFermerTout.Name = "mnuFeFermerTout"
        Me.mnuFeFermerTout.Size = New System.Drawing.Size(295, 28)
        Me.mnuFeFermerTout.Text = "&Fermer tout"
        '
        'mnuFeRéorganiser
        '
        Me.mnuFeRéorganiser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFeRéorganiser.Name = "mnuFeRéorganiser"
        Me.mnuFeRéorganiser.Size = New System.Drawing.Size(295, 28)
        Me.mnuFeRéorganiser.Text = "&Réorganiser les icônes"
        '
        'mnuFeSéparator
        '
        Me.mnuFeSéparator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuFeSéparator.Name = "mnuFeSéparator"
        Me.mnuFeSéparator.Size = New System.Drawing.Size(292, 6)
        Me.mnuFeSéparator.Visible = False
        '
        'menuFeExercice01
        '
        Me.menuFeExercice01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice01.Name = "menuFeExercice01"
        Me.menuFeExercice01.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice01.Text = "Barre d'&outils"
        Me.menuFeExercice01.Visible = False
        '
        'menuFeExercice02
        '
        Me.menuFeExercice02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice02.Name = "menuFeExercice02"
        Me.menuFeExercice02.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice02.Text = "Barre d'&outils"
        Me.menuFeExercice02.Visible = False
        '
        'menuFeExercice03
        '
        Me.menuFeExercice03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice03.Name = "menuFeExercice03"
        Me.menuFeExercice03.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice03.Text = "Barre d'&outils"
        Me.menuFeExercice03.Visible = False
        '
        'menuFeExercice04
        '
        Me.menuFeExercice04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice04.Name = "menuFeExercice04"
        Me.menuFeExercice04.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice04.Text = "Barre d'&outils"
        Me.menuFeExercice04.Visible = False
        '
        'menuFeExercice05
        '
        Me.menuFeExercice05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice05.Name = "menuFeExercice05"
        Me.menuFeExercice05.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice05.Text = "Barre d'&outils"
        Me.menuFeExercice05.Visible = False
        '
        'menuFeExercice06
        '
        Me.menuFeExercice06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice06.Name = "menuFeExercice06"
        Me.menuFeExercice06.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice06.Text = "Barre d'&outils"
        Me.menuFeExercice06.Visible = False
        '
        'menuFeExercice07
        '
        Me.menuFeExercice07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice07.Name = "menuFeExercice07"
        Me.menuFeExercice07.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice07.Text = "Barre d'&outils"
        Me.menuFeExercice07.Visible = False
        '
        'menuFeExercice08
        '
        Me.menuFeExercice08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice08.Name = "menuFeExercice08"
        Me.menuFeExercice08.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice08.Text = "Barre d'&outils"
        Me.menuFeExercice08.Visible = False
        '
        'menuFeExercice09
        '
        Me.menuFeExercice09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice09.Name = "menuFeExercice09"
        Me.menuFeExercice09.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice09.Text = "Barre d'&outils"
        Me.menuFeExercice09.Visible = False
        '
        'menuFeExercice10
        '
        Me.menuFeExercice10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice10.Name = "menuFeExercice10"
        Me.menuFeExercice10.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice10.Text = "Barre d'&outils"
        Me.menuFeExercice10.Visible = False
        '
        'menuFeExercice11
        '
        Me.menuFeExercice11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice11.Name = "menuFeExercice11"
        Me.menuFeExercice11.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice11.Text = "Barre d'&outils"
        Me.menuFeExercice11.Visible = False
        '
        'menuFeExercice12
        '
        Me.menuFeExercice12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice12.Name = "menuFeExercice12"
        Me.menuFeExercice12.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice12.Text = "Barre d'&outils"
        Me.menuFeExercice12.Visible = False
        '
        'menuFeExercice13
        '
        Me.menuFeExercice13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice13.Name = "menuFeExercice13"
        Me.menuFeExercice13.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice13.Text = "Barre d'&outils"
        Me.menuFeExercice13.Visible = False
        '
        'menuFeExercice14
        '
        Me.menuFeExercice14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice14.Name = "menuFeExercice14"
        Me.menuFeExercice14.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice14.Text = "Barre d'&outils"
        Me.menuFeExercice14.Visible = False
        '
        'menuFeExercice15
        '
        Me.menuFeExercice15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuFeExercice15.Name = "menuFeExercice15"
        Me.menuFeExercice15.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice15.Text = "Barre d'&outils"
        Me.menuFeExercice15.Visible = False
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpContents, Me.mnuHelpIndex, Me.ToolStripSeparator8, Me.mnuHelpAbout, Me.mnuHelpUpdate})
        Me.mnuHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(33, 28)
        Me.mnuHelp.Text = "&?"
        '
        'mnuHelpContents
        '
        Me.mnuHelpContents.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuHelpContents.Name = "mnuHelpContents"
        Me.mnuHelpContents.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.mnuHelpContents.Size = New System.Drawing.Size(239, 28)
        Me.mnuHelpContents.Text = "&Contents"
        '
        'mnuHelpIndex
        '
        Me.mnuHelpIndex.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuHelpIndex.Image = CType(resources.GetObject("mnuHelpIndex.Image"), System.Drawing.Image)
        Me.mnuHelpIndex.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuHelpIndex.Name = "mnuHelpIndex"
        Me.mnuHelpIndex.Size = New System.Drawing.Size(239, 28)
        Me.mnuHelpIndex.Text = "&Index"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(236, 6)
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpAboutQuanelor, Me.mnuHelpAboutRèglement})
        Me.mnuHelpAbout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(239, 28)
        Me.mnuHelpAbout.Text = "À pr&opos de..."
        Me.mnuHelpAbout.Visible = False
        '
        'mnuHelpAboutQuanelor
        '
        Me.mnuHelpAboutQuanelor.Name = "mnuHelpAboutQuanelor"
        Me.mnuHelpAboutQuanelor.Size = New System.Drawing.Size(258, 28)
        Me.mnuHelpAboutQuanelor.Text = "&Quanelor Consult"
        '
        'mnuHelpAboutRèglement
        '
        Me.mnuHelpAboutRèglement.Name = "mnuHelpAboutRèglement"
        Me.mnuHelpAboutRèglement.Size = New System.Drawing.Size(258, 28)
        Me.mnuHelpAboutRèglement.Text = "Quanelor &Règlements"
        '
        'mnuHelpUpdate
        '
        Me.mnuHelpUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuHelpUpdate.Name = "mnuHelpUpdate"
        Me.mnuHelpUpdate.Size = New System.Drawing.Size(239, 28)
        Me.mnuHelpUpdate.Text = "&Mise à jour"
        Me.mnuHelpUpdate.Visible = False
        '
        'ToolStripHor
        '
        Me.ToolStripHor.AutoSize = False
        Me.ToolStripHor.BackColor = System.Drawing.Color.White
        Me.ToolStripHor.Enabled = False
        Me.ToolStripHor.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripHor.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripHor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlstrpLblVersion, Me.tlstrpBtnLancerMiseAJour, Me.tlstrpBtnConnecté, Me.tlstrpBtnDéConnecté, Me.tlstrpBtnOUvrirDossier, Me.tlstrpBtnNouveauDossier, Me.tlstrpBtnUsers, Me.tlstrpBtnAccès, Me.tlstrpBtnEnregistrer, Me.ToolStripSeparator1, Me.tlstrpBtnImprimer, Me.tlstrpBtnAperçu, Me.ToolStripSeparator2, Me.tlstrpBtnAide, Me.ToolStripSeparator9, Me.tlstrpBtnAtteindrePremier, Me.tlstrpBtnAtteindrePrécédent, Me.tlstrpBtnAtteindreSuivant, Me.tlstrpBtnAtteindreDernier, Me.tlstrpBtnAjouter, Me.tlstrpBtnSupprimer, Me.ToolStripSeparator10, Me.tlstrpBtnTriCroissant, Me.tlstrpBtnTriDécroissant, Me.tlstrpBtnFiltre, Me.tlstrpLblChampsTriFiltre, Me.tlstrpCmbChampsdeTriFiltre, Me.tlstrpLblEntre, Me.tlstrpTxtValeurFiltreMin, Me.tlstrpLblEt, Me.tlstrpTxtValeurFiltreMax})
        Me.ToolStripHor.Location = New System.Drawing.Point(0, 32)
        Me.ToolStripHor.Name = "ToolStripHor"
        Me.ToolStripHor.Size = New System.Drawing.Size(1185, 50)
        Me.ToolStripHor.Stretch = True
        Me.ToolStripHor.TabIndex = 9
        Me.ToolStripHor.Text = "BArre d'outils horizontale"
        '
        'tlstrpLblVersion
        '
        Me.tlstrpLblVersion.ForeColor = System.Drawing.Color.Blue
        Me.tlstrpLblVersion.Name = "tlstrpLblVersion"
        Me.tlstrpLblVersion.Size = New System.Drawing.Size(82, 47)
        Me.tlstrpLblVersion.Text = "Version"
        '
        'tlstrpBtnLancerMiseAJour
        '
        Me.tlstrpBtnLancerMiseAJour.AutoSize = False
        Me.tlstrpBtnLancerMiseAJour.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnLancerMiseAJour.Image = CType(resources.GetObject("tlstrpBtnLancerMiseAJour.Image"), System.Drawing.Image)
        Me.tlstrpBtnLancerMiseAJour.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlstrpBtnLancerMiseAJour.ImageTransparentColor = System.Drawing.Color.Black
        Me.tlstrpBtnLancerMiseAJour.Name = "tlstrpBtnLancerMiseAJour"
        Me.tlstrpBtnLancerMiseAJour.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnLancerMiseAJour.Text = "Installer la mise à jour"
        '
        'tlstrpBtnConnecté
        '
        Me.tlstrpBtnConnecté.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnConnecté.Image = CType(resources.GetObject("tlstrpBtnConnecté.Image"), System.Drawing.Image)
        Me.tlstrpBtnConnecté.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnConnecté.Name = "tlstrpBtnConnecté"
        Me.tlstrpBtnConnecté.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnConnecté.Text = "Connexion réussie à la Base de Données"
        '
        'tlstrpBtnDéConnecté
        '
        Me.tlstrpBtnDéConnecté.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnDéConnecté.Image = CType(resources.GetObject("tlstrpBtnDéConnecté.Image"), System.Drawing.Image)
        Me.tlstrpBtnDéConnecté.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnDéConnecté.Name = "tlstrpBtnDéConnecté"
        Me.tlstrpBtnDéConnecté.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnDéConnecté.Text = "Déconnecté de la Base de Données"
        '
        'tlstrpBtnOUvrirDossier
        '
        Me.tlstrpBtnOUvrirDossier.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnOUvrirDossier.Image = CType(resources.GetObject("tlstrpBtnOUvrirDossier.Image"), System.Drawing.Image)
        Me.tlstrpBtnOUvrirDossier.ImageTransparentColor = System.Drawing.Color.Black
        Me.tlstrpBtnOUvrirDossier.Name = "tlstrpBtnOUvrirDossier"
        Me.tlstrpBtnOUvrirDossier.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnOUvrirDossier.Text = "Ouvrir Dossier"
        '
        'tlstrpBtnNouveauDossier
        '
        Me.tlstrpBtnNouveauDossier.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnNouveauDossier.Image = CType(resources.GetObject("tlstrpBtnNouveauDossier.Image"), System.Drawing.Image)
        Me.tlstrpBtnNouveauDossier.ImageTransparentColor = System.Drawing.Color.Black
        Me.tlstrpBtnNouveauDossier.Name = "tlstrpBtnNouveauDossier"
        Me.tlstrpBtnNouveauDossier.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnNouveauDossier.Text = "Nouvelle Société"
        '
        'tlstrpBtnUsers
        '
        Me.tlstrpBtnUsers.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnUsers.Image = CType(resources.GetObject("tlstrpBtnUsers.Image"), System.Drawing.Image)
        Me.tlstrpBtnUsers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnUsers.Name = "tlstrpBtnUsers"
        Me.tlstrpBtnUsers.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnUsers.Text = "Utilisateurs"
        Me.tlstrpBtnUsers.Visible = False
        '
        'tlstrpBtnAccès
        '
        Me.tlstrpBtnAccès.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAccès.Image = CType(resources.GetObject("tlstrpBtnAccès.Image"), System.Drawing.Image)
        Me.tlstrpBtnAccès.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnAccès.Name = "tlstrpBtnAccès"
        Me.tlstrpBtnAccès.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAccès.Text = "Droits d'accès"
        Me.tlstrpBtnAccès.Visible = False
        '
        'tlstrpBtnEnregistrer
        '
        Me.tlstrpBtnEnregistrer.AutoSize = False
        Me.tlstrpBtnEnregistrer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnEnregistrer.Image = CType(resources.GetObject("tlstrpBtnEnregistrer.Image"), System.Drawing.Image)
        Me.tlstrpBtnEnregistrer.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlstrpBtnEnregistrer.ImageTransparentColor = System.Drawing.Color.Black
        Me.tlstrpBtnEnregistrer.Name = "tlstrpBtnEnregistrer"
        Me.tlstrpBtnEnregistrer.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnEnregistrer.Text = "Enregistrer"
        Me.tlstrpBtnEnregistrer.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 50)
        Me.ToolStripSeparator1.Visible = False
        '
        'tlstrpBtnImprimer
        '
        Me.tlstrpBtnImprimer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnImprimer.Image = CType(resources.GetObject("tlstrpBtnImprimer.Image"), System.Drawing.Image)
        Me.tlstrpBtnImprimer.ImageTransparentColor = System.Drawing.Color.Black
        Me.tlstrpBtnImprimer.Name = "tlstrpBtnImprimer"
        Me.tlstrpBtnImprimer.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnImprimer.Text = "Imprimer"
        Me.tlstrpBtnImprimer.Visible = False
        '
        'tlstrpBtnAperçu
        '
        Me.tlstrpBtnAperçu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAperçu.Image = CType(resources.GetObject("tlstrpBtnAperçu.Image"), System.Drawing.Image)
        Me.tlstrpBtnAperçu.ImageTransparentColor = System.Drawing.Color.Black
        Me.tlstrpBtnAperçu.Name = "tlstrpBtnAperçu"
        Me.tlstrpBtnAperçu.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAperçu.Text = "Aperçu avant impression"
        Me.tlstrpBtnAperçu.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 50)
        Me.ToolStripSeparator2.Visible = False
        '
        'tlstrpBtnAide
        '
        Me.tlstrpBtnAide.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAide.Image = CType(resources.GetObject("tlstrpBtnAide.Image"), System.Drawing.Image)
        Me.tlstrpBtnAide.ImageTransparentColor = System.Drawing.Color.Black
        Me.tlstrpBtnAide.Name = "tlstrpBtnAide"
        Me.tlstrpBtnAide.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAide.Text = "Aide"
        Me.tlstrpBtnAide.Visible = False
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 50)
        Me.ToolStripSeparator9.Visible = False
        '
        'tlstrpBtnAtteindrePremier
        '
        Me.tlstrpBtnAtteindrePremier.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAtteindrePremier.Enabled = False
        Me.tlstrpBtnAtteindrePremier.Image = CType(resources.GetObject("tlstrpBtnAtteindrePremier.Image"), System.Drawing.Image)
        Me.tlstrpBtnAtteindrePremier.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnAtteindrePremier.Name = "tlstrpBtnAtteindrePremier"
        Me.tlstrpBtnAtteindrePremier.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAtteindrePremier.Text = "Atteindre Premier"
        Me.tlstrpBtnAtteindrePremier.Visible = False
        '
        'tlstrpBtnAtteindrePrécédent
        '
        Me.tlstrpBtnAtteindrePrécédent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAtteindrePrécédent.Enabled = False
        Me.tlstrpBtnAtteindrePrécédent.Image = CType(resources.GetObject("tlstrpBtnAtteindrePrécédent.Image"), System.Drawing.Image)
        Me.tlstrpBtnAtteindrePrécédent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnAtteindrePrécédent.Name = "tlstrpBtnAtteindrePrécédent"
        Me.tlstrpBtnAtteindrePrécédent.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAtteindrePrécédent.Text = "Précédent"
        Me.tlstrpBtnAtteindrePrécédent.Visible = False
        '
        'tlstrpBtnAtteindreSuivant
        '
        Me.tlstrpBtnAtteindreSuivant.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAtteindreSuivant.Enabled = False
        Me.tlstrpBtnAtteindreSuivant.Image = CType(resources.GetObject("tlstrpBtnAtteindreSuivant.Image"), System.Drawing.Image)
        Me.tlstrpBtnAtteindreSuivant.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnAtteindreSuivant.Name = "tlstrpBtnAtteindreSuivant"
        Me.tlstrpBtnAtteindreSuivant.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAtteindreSuivant.Text = "Suivant"
        Me.tlstrpBtnAtteindreSuivant.Visible = False
        '
        'tlstrpBtnAtteindreDernier
        '
        Me.tlstrpBtnAtteindreDernier.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAtteindreDernier.Enabled = False
        Me.tlstrpBtnAtteindreDernier.Image = CType(resources.GetObject("tlstrpBtnAtteindreDernier.Image"), System.Drawing.Image)
        Me.tlstrpBtnAtteindreDernier.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnAtteindreDernier.Name = "tlstrpBtnAtteindreDernier"
        Me.tlstrpBtnAtteindreDernier.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAtteindreDernier.Text = "Atteindre Dernier"
        Me.tlstrpBtnAtteindreDernier.Visible = False
        '
        'tlstrpBtnAjouter
        '
        Me.tlstrpBtnAjouter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAjouter.Enabled = False
        Me.tlstrpBtnAjouter.Image = CType(resources.GetObject("tlstrpBtnAjouter.Image"), System.Drawing.Image)
        Me.tlstrpBtnAjouter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnAjouter.Name = "tlstrpBtnAjouter"
        Me.tlstrpBtnAjouter.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAjouter.Text = "Ajouter"
        Me.tlstrpBtnAjouter.Visible = False
        '
        'tlstrpBtnSupprimer
        '
        Me.tlstrpBtnSupprimer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnSupprimer.Enabled = False
        Me.tlstrpBtnSupprimer.Image = CType(resources.GetObject("tlstrpBtnSupprimer.Image"), System.Drawing.Image)
        Me.tlstrpBtnSupprimer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnSupprimer.Name = "tlstrpBtnSupprimer"
        Me.tlstrpBtnSupprimer.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnSupprimer.Text = "Supprimer"
        Me.tlstrpBtnSupprimer.Visible = False
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 50)
        Me.ToolStripSeparator10.Visible = False
        '
        'tlstrpBtnTriCroissant
        '
        Me.tlstrpBtnTriCroissant.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnTriCroissant.Enabled = False
        Me.tlstrpBtnTriCroissant.Image = CType(resources.GetObject("tlstrpBtnTriCroissant.Image"), System.Drawing.Image)
        Me.tlstrpBtnTriCroissant.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnTriCroissant.Name = "tlstrpBtnTriCroissant"
        Me.tlstrpBtnTriCroissant.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnTriCroissant.Text = "Tri Croissant"
        Me.tlstrpBtnTriCroissant.Visible = False
        '
        'tlstrpBtnTriDécroissant
        '
        Me.tlstrpBtnTriDécroissant.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnTriDécroissant.Enabled = False
        Me.tlstrpBtnTriDécroissant.Image = CType(resources.GetObject("tlstrpBtnTriDécroissant.Image"), System.Drawing.Image)
        Me.tlstrpBtnTriDécroissant.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnTriDécroissant.Name = "tlstrpBtnTriDécroissant"
        Me.tlstrpBtnTriDécroissant.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnTriDécroissant.Text = "Tri Décroissant"
        Me.tlstrpBtnTriDécroissant.Visible = False
        '
        'tlstrpBtnFiltre
        '
        Me.tlstrpBtnFiltre.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnFiltre.Enabled = False
        Me.tlstrpBtnFiltre.Image = CType(resources.GetObject("tlstrpBtnFiltre.Image"), System.Drawing.Image)
        Me.tlstrpBtnFiltre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnFiltre.Name = "tlstrpBtnFiltre"
        Me.tlstrpBtnFiltre.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnFiltre.Text = "Filtrer"
        Me.tlstrpBtnFiltre.Visible = False
        '
        'tlstrpLblChampsTriFiltre
        '
        Me.tlstrpLblChampsTriFiltre.ForeColor = System.Drawing.Color.Blue
        Me.tlstrpLblChampsTriFiltre.Name = "tlstrpLblChampsTriFiltre"
        Me.tlstrpLblChampsTriFiltre.Size = New System.Drawing.Size(212, 47)
        Me.tlstrpLblChampsTriFiltre.Text = "Champs de Filtre / Tri"
        Me.tlstrpLblChampsTriFiltre.Visible = False
        '
        'tlstrpCmbChampsdeTriFiltre
        '
        Me.tlstrpCmbChampsdeTriFiltre.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tlstrpCmbChampsdeTriFiltre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tlstrpCmbChampsdeTriFiltre.Name = "tlstrpCmbChampsdeTriFiltre"
        Me.tlstrpCmbChampsdeTriFiltre.Size = New System.Drawing.Size(121, 50)
        Me.tlstrpCmbChampsdeTriFiltre.Visible = False
        '
        'tlstrpLblEntre
        '
        Me.tlstrpLblEntre.ForeColor = System.Drawing.Color.Blue
        Me.tlstrpLblEntre.Name = "tlstrpLblEntre"
        Me.tlstrpLblEntre.Size = New System.Drawing.Size(60, 47)
        Me.tlstrpLblEntre.Text = "Entre"
        Me.tlstrpLblEntre.Visible = False
        '
        'tlstrpTxtValeurFiltreMin
        '
        Me.tlstrpTxtValeurFiltreMin.Name = "tlstrpTxtValeurFiltreMin"
        Me.tlstrpTxtValeurFiltreMin.Size = New System.Drawing.Size(100, 50)
        Me.tlstrpTxtValeurFiltreMin.Visible = False
        '
        'tlstrpLblEt
        '
        Me.tlstrpLblEt.Name = "tlstrpLblEt"
        Me.tlstrpLblEt.Size = New System.Drawing.Size(29, 47)
        Me.tlstrpLblEt.Text = "Et"
        Me.tlstrpLblEt.Visible = False
        '
        'tlstrpTxtValeurFiltreMax
        '
        Me.tlstrpTxtValeurFiltreMax.Name = "tlstrpTxtValeurFiltreMax"
        Me.tlstrpTxtValeurFiltreMax.Size = New System.Drawing.Size(100, 50)
        Me.tlstrpTxtValeurFiltreMax.Visible = False
        '
        'ToolStripVert
        '
        Me.ToolStripVert.AllowItemReorder = True
        Me.ToolStripVert.AutoSize = False
        Me.ToolStripVert.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStripVert.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStripVert.Enabled = False
        Me.ToolStripVert.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripVert.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripVert.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlstrpSaisie, Me.tlstrpF6001, Me.tlstrpF6002, Me.tlstrpF6003, Me.tlstrpF6004AUT, Me.tlstrpF6004REF, Me.tlstrpF6005, Me.ToolStripButton1, Me.tlstrpSaAnnexe7, Me.tlstrpSaRécapEmployeur})
        Me.ToolStripVert.Location = New System.Drawing.Point(0, 82)
        Me.ToolStripVert.Name = "ToolStripVert"
        Me.ToolStripVert.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripVert.Size = New System.Drawing.Size(300, 592)
        Me.ToolStripVert.Stretch = True
        Me.ToolStripVert.TabIndex = 10
        Me.ToolStripVert.Text = "Barre d'outils verticle"
        '
        'tlstrpSaisie
        '
        Me.tlstrpSaisie.AutoSize = False
        Me.tlstrpSaisie.BackColor = System.Drawing.Color.LightSlateGray
        Me.tlstrpSaisie.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpSaisie.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpSaisie.ForeColor = System.Drawing.Color.White
        Me.tlstrpSaisie.Image = CType(resources.GetObject("tlstrpSaisie.Image"), System.Drawing.Image)
        Me.tlstrpSaisie.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpSaisie.Name = "tlstrpSaisie"
        Me.tlstrpSaisie.Size = New System.Drawing.Size(296, 25)
        Me.tlstrpSaisie.Text = "Méthode Directe"
        '
        'tlstrpF6001
        '
        Me.tlstrpF6001.AutoSize = False
        Me.tlstrpF6001.BackColor = System.Drawing.Color.White
        Me.tlstrpF6001.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpF6001.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpF6001.ForeColor = System.Drawing.Color.Black
        Me.tlstrpF6001.Image = CType(resources.GetObject("tlstrpF6001.Image"), System.Drawing.Image)
        Me.tlstrpF6001.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpF6001.Name = "tlstrpF6001"
        Me.tlstrpF6001.Size = New System.Drawing.Size(296, 42)
        Me.tlstrpF6001.Text = "  Bilan - &Actifs"
        Me.tlstrpF6001.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlstrpF6001.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tlstrpF6001.ToolTipText = "Bilan - Actifs"
        '
        'tlstrpF6002
        '
        Me.tlstrpF6002.AutoSize = False
        Me.tlstrpF6002.BackColor = System.Drawing.Color.White
        Me.tlstrpF6002.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpF6002.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpF6002.ForeColor = System.Drawing.Color.Black
        Me.tlstrpF6002.Image = CType(resources.GetObject("tlstrpF6002.Image"), System.Drawing.Image)
        Me.tlstrpF6002.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpF6002.Name = "tlstrpF6002"
        Me.tlstrpF6002.Size = New System.Drawing.Size(296, 42)
        Me.tlstrpF6002.Text = "  Bilan - C.P et &Passifs"
        Me.tlstrpF6002.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlstrpF6002.ToolTipText = "Bilan - C.P et Passifs"
        '
        'tlstrpF6003
        '
        Me.tlstrpF6003.AutoSize = False
        Me.tlstrpF6003.BackColor = System.Drawing.Color.White
        Me.tlstrpF6003.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpF6003.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpF6003.ForeColor = System.Drawing.Color.Black
        Me.tlstrpF6003.Image = CType(resources.GetObject("tlstrpF6003.Image"), System.Drawing.Image)
        Me.tlstrpF6003.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpF6003.Name = "tlstrpF6003"
        Me.tlstrpF6003.Size = New System.Drawing.Size(296, 42)
        Me.tlstrpF6003.Text = "  Etat de &Résultat"
        Me.tlstrpF6003.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlstrpF6003.ToolTipText = "Etat de Résultat"
        '
        'tlstrpF6004AUT
        '
        Me.tlstrpF6004AUT.AutoSize = False
        Me.tlstrpF6004AUT.BackColor = System.Drawing.Color.White
        Me.tlstrpF6004AUT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpF6004AUT.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpF6004AUT.ForeColor = System.Drawing.Color.Black
        Me.tlstrpF6004AUT.Image = CType(resources.GetObject("tlstrpF6004AUT.Image"), System.Drawing.Image)
        Me.tlstrpF6004AUT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpF6004AUT.Name = "tlstrpF6004AUT"
        Me.tlstrpF6004AUT.Size = New System.Drawing.Size(296, 42)
        Me.tlstrpF6004AUT.Text = "  Etat des Flux (&Aut)"
        Me.tlstrpF6004AUT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlstrpF6004AUT.ToolTipText = "Etat des Flux (Aut)"
        '
        'tlstrpF6004REF
        '
        Me.tlstrpF6004REF.AutoSize = False
        Me.tlstrpF6004REF.BackColor = System.Drawing.Color.White
        Me.tlstrpF6004REF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpF6004REF.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpF6004REF.ForeColor = System.Drawing.Color.Black
        Me.tlstrpF6004REF.Image = CType(resources.GetObject("tlstrpF6004REF.Image"), System.Drawing.Image)
        Me.tlstrpF6004REF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpF6004REF.Name = "tlstrpF6004REF"
        Me.tlstrpF6004REF.Size = New System.Drawing.Size(296, 42)
        Me.tlstrpF6004REF.Text = "  Etat des Flux (&Réf.)"
        Me.tlstrpF6004REF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlstrpF6004REF.ToolTipText = "Etat des Flux (Réf.)"
        '
        'tlstrpF6005
        '
        Me.tlstrpF6005.AutoSize = False
        Me.tlstrpF6005.BackColor = System.Drawing.Color.White
        Me.tlstrpF6005.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpF6005.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpF6005.ForeColor = System.Drawing.Color.Black
        Me.tlstrpF6005.Image = CType(resources.GetObject("tlstrpF6005.Image"), System.Drawing.Image)
        Me.tlstrpF6005.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpF6005.Name = "tlstrpF6005"
        Me.tlstrpF6005.Size = New System.Drawing.Size(296, 42)
        Me.tlstrpF6005.Text = "  &Décompte Fiscal"
        Me.tlstrpF6005.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlstrpF6005.ToolTipText = "Décompte Fiscal"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.BackColor = System.Drawing.Color.LightSlateGray
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(296, 25)
        Me.ToolStripButton1.Text = "Méthode avec Balances"
        '
        'tlstrpSaAnnexe7
        '
        Me.tlstrpSaAnnexe7.AutoSize = False
        Me.tlstrpSaAnnexe7.BackColor = System.Drawing.Color.White
        Me.tlstrpSaAnnexe7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpSaAnnexe7.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpSaAnnexe7.ForeColor = System.Drawing.Color.Blue
        Me.tlstrpSaAnnexe7.Image = CType(resources.GetObject("tlstrpSaAnnexe7.Image"), System.Drawing.Image)
        Me.tlstrpSaAnnexe7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpSaAnnexe7.Name = "tlstrpSaAnnexe7"
        Me.tlstrpSaAnnexe7.Size = New System.Drawing.Size(296, 42)
        Me.tlstrpSaAnnexe7.Text = "  Importer &Balances"
        Me.tlstrpSaAnnexe7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlstrpSaAnnexe7.ToolTipText = "    Importer des Balances"
        '
        'tlstrpSaRécapEmployeur
        '
        Me.tlstrpSaRécapEmployeur.AutoSize = False
        Me.tlstrpSaRécapEmployeur.BackColor = System.Drawing.Color.White
        Me.tlstrpSaRécapEmployeur.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpSaRécapEmployeur.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpSaRécapEmployeur.ForeColor = System.Drawing.Color.Black
        Me.tlstrpSaRécapEmployeur.Image = CType(resources.GetObject("tlstrpSaRécapEmployeur.Image"), System.Drawing.Image)
        Me.tlstrpSaRécapEmployeur.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpSaRécapEmployeur.Name = "tlstrpSaRécapEmployeur"
        Me.tlstrpSaRécapEmployeur.Size = New System.Drawing.Size(296, 42)
        Me.tlstrpSaRécapEmployeur.Text = "    Récap. Employeur"
        Me.tlstrpSaRécapEmployeur.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlstrpSaRécapEmployeur.Visible = False
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(300, 652)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(885, 22)
        Me.StatusStrip.TabIndex = 11
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel.Text = "État"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnValider
        '
        Me.btnValider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnValider.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnValider.Location = New System.Drawing.Point(423, 3)
        Me.btnValider.Name = "btnValider"
        Me.TableLayoutPanel1.SetRowSpan(Me.btnValider, 3)
        Me.btnValider.Size = New System.Drawing.Size(147, 198)
        Me.btnValider.TabIndex = 26
        Me.btnValider.Text = "&Référencement"
        Me.ToolTip1.SetToolTip(Me.btnValider, "Cliquez ici pour acquérir votre version définitive")
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Lavender
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel1, 2)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 153.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblNumLicence, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblVersion, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabMail, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnValider, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabSite, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 46)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(573, 233)
        Me.TableLayoutPanel1.TabIndex = 27
        '
        'lblNumLicence
        '
        Me.lblNumLicence.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNumLicence.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumLicence.ForeColor = System.Drawing.Color.Blue
        Me.lblNumLicence.Location = New System.Drawing.Point(423, 204)
        Me.lblNumLicence.Name = "lblNumLicence"
        Me.lblNumLicence.Size = New System.Drawing.Size(147, 29)
        Me.lblNumLicence.TabIndex = 48
        Me.lblNumLicence.Text = "Coordonnées :"
        Me.lblNumLicence.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersion
        '
        Me.lblVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVersion.Font = New System.Drawing.Font("Georgia", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Green
        Me.lblVersion.Location = New System.Drawing.Point(318, 146)
        Me.lblVersion.Name = "lblVersion"
        Me.TableLayoutPanel1.SetRowSpan(Me.lblVersion, 2)
        Me.lblVersion.Size = New System.Drawing.Size(99, 58)
        Me.lblVersion.TabIndex = 46
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(213, 175)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 29)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "71.000.100"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(3, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 29)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Mobiles :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(3, 175)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 29)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Tel. / Fax :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(213, 204)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 29)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "20.000.200"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(318, 204)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 29)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "50.000.300"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(108, 204)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 29)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "90.000.400"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(108, 175)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 29)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "71.000.100"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabMail
        '
        Me.LinkLabMail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkLabMail.Location = New System.Drawing.Point(213, 146)
        Me.LinkLabMail.Name = "LinkLabMail"
        Me.LinkLabMail.Size = New System.Drawing.Size(99, 29)
        Me.LinkLabMail.TabIndex = 38
        Me.LinkLabMail.TabStop = True
        Me.LinkLabMail.Text = "E-mail : commercial@editeur.example"
        Me.LinkLabMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabSite
        '
        Me.LinkLabSite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkLabSite.Location = New System.Drawing.Point(108, 146)
        Me.LinkLabSite.Name = "LinkLabSite"
        Me.LinkLabSite.Size = New System.Drawing.Size(99, 29)
        Me.LinkLabSite.TabIndex = 36
        Me.LinkLabSite.TabStop = True
        Me.LinkLabSite.Text = "Notre site web"
        Me.LinkLabSite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(3, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 29)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Coordonnées :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.TextBox1, 4)
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(414, 140)
        Me.TextBox1.TabIndex = 47
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblVersionActuelle, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel1, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(606, 82)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(579, 282)
        Me.TableLayoutPanel2.TabIndex = 29
        '
        'lblVersionActuelle
        '
        Me.lblVersionActuelle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVersionActuelle.Font = New System.Drawing.Font("Times New Roman", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersionActuelle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVersionActuelle.Location = New System.Drawing.Point(292, 0)
        Me.lblVersionActuelle.Name = "lblVersionActuelle"
        Me.lblVersionActuelle.Size = New System.Drawing.Size(284, 43)
        Me.lblVersionActuelle.TabIndex = 39
        Me.lblVersionActuelle.Text = "Démo"
        Me.lblVersionActuelle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(283, 43)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Vous êtes en train d'utiliser une version :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAfficherMasquer
        '
        Me.btnAfficherMasquer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAfficherMasquer.Location = New System.Drawing.Point(1110, 364)
        Me.btnAfficherMasquer.Name = "btnAfficherMasquer"
        Me.btnAfficherMasquer.Size = New System.Drawing.Size(75, 23)
        Me.btnAfficherMasquer.TabIndex = 31
        Me.btnAfficherMasquer.Text = "Masquer"
        Me.btnAfficherMasquer.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipTitle = "Quanelor Employeur"
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1185, 674)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.btnAfficherMasquer)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStripVert)
        Me.Controls.Add(Me.ToolStripHor)
        Me.Controls.Add(Me.MenuStrip)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmPrincipal"
        Me.Text = "Quanelor Liasse"
        Me.TransparencyKey = System.Drawing.SystemColors.Control
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStripHor.ResumeLayout(False)
        Me.ToolStripHor.PerformLayout()
        Me.ToolStripVert.ResumeLayout(False)
        Me.ToolStripVert.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuFiNouveauDossier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFiOuvrir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFiUtilisateurs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFiDroitsDaccès As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFiImprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFiAperçu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFiPrintSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFiQuitter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdAnnuler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdRétablir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEdCouper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdCopier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdColler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEdSelectionnerTout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEdJournal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAffichage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInGestionDesBénéficiaires As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuInGestionDesExercices As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInGestionDesTrimestres As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrLiasse6001 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrLiasse6002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrLiasse6003 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrLiasse6004Aut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrLiasse6005 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrAnnexe6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTrSaisieRécapEmployeur As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTrFacturesEnSuspension As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTrVérifierAnnexes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrVérifierFactures As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReRécapEmployeur As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReAnnexe1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReAnnexe2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReAnnexe3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReAnnexe4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReAnnexe5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReAnnexe6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuReFacturesEnSuspension As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFenêtre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeCascade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeMosaiqueVerticale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeMosaiqueHorizontale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeFermerTout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeRéorganiser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpContents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpIndex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAboutQuanelor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAboutRèglement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlstrpBtnOUvrirDossier As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnNouveauDossier As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnUsers As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnAccès As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnEnregistrer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlstrpBtnImprimer As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnAperçu As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlstrpBtnAide As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlstrpBtnAtteindrePremier As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnAtteindrePrécédent As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnAtteindreSuivant As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnAtteindreDernier As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnAjouter As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnSupprimer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlstrpBtnTriCroissant As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnTriDécroissant As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnFiltre As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpLblChampsTriFiltre As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tlstrpCmbChampsdeTriFiltre As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tlstrpLblEntre As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tlstrpLblEt As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tlstrpTxtValeurFiltreMax As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tlstrpSaisie As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpSaRécapEmployeur As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
