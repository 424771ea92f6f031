Partial Class frmElaborationEF
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmElaborationEF))
        Me.tab = New System.Windows.Forms.TabControl
        Me.cntxtMnuGrilleNotes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.tabIC = New System.Windows.Forms.TabPage
        Me.tblyPnliCGlobal = New System.Windows.Forms.TableLayoutPanel
        Me.tblyPnliCGauhe = New System.Windows.Forms.TableLayoutPanel
        Me.btnModifier = New System.Windows.Forms.Button
        Me.tblyPnliCCapital = New System.Windows.Forms.TableLayoutPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCapital = New System.Windows.Forms.TextBox
        Me.tblyPnliCCréation = New System.Windows.Forms.TableLayoutPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCrééLe = New System.Windows.Forms.TextBox
        Me.cntxtMnuTextes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SélectionnerToutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CollerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CouperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tblyPnliCTypeSociété = New System.Windows.Forms.TableLayoutPanel
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtRégime = New System.Windows.Forms.TextBox
        Me.tblyPnliCEffectif = New System.Windows.Forms.TableLayoutPanel
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtEffectif = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tblyPnliCActivité = New System.Windows.Forms.TableLayoutPanel
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtActivitéLe = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDescriptionMemo = New System.Windows.Forms.TextBox
        Me.tblyPnliCDroite = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.txtIMG2légende = New System.Windows.Forms.TextBox
        Me.btnIMG2Vider = New System.Windows.Forms.Button
        Me.btnIMG2 = New System.Windows.Forms.Button
        Me.chkIMG2Ignorer = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnIMG1Vider = New System.Windows.Forms.Button
        Me.btnIMG1 = New System.Windows.Forms.Button
        Me.chkIMG1Ignorer = New System.Windows.Forms.CheckBox
        Me.txtIMG1légende = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.picIMG1 = New System.Windows.Forms.PictureBox
        Me.cntxtMnuImages = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.DétacherLimageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.picIMG2 = New System.Windows.Forms.PictureBox
        Me.tabReferentiel = New System.Windows.Forms.TabPage
        Me.tblyPnlTabReference = New System.Windows.Forms.TableLayoutPanel
        Me.btnEnregistrer23 = New System.Windows.Forms.Button
        Me.tblyPnlTabReferenceGauche = New System.Windows.Forms.TableLayoutPanel
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtReferentielMemo = New System.Windows.Forms.TextBox
        Me.btnDupliquerRef = New System.Windows.Forms.Button
        Me.tblyPnlTabReferenceFroite = New System.Windows.Forms.TableLayoutPanel
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtBasesMemo = New System.Windows.Forms.TextBox
        Me.btnDupliquerBases = New System.Windows.Forms.Button
        Me.tabBases = New System.Windows.Forms.TabPage
        Me.tblyPnlGlobal3 = New System.Windows.Forms.TableLayoutPanel
        Me.tblyPnlTab3Gauche = New System.Windows.Forms.TableLayoutPanel
        Me.tblyPnlTab3DroiteLigne01 = New System.Windows.Forms.TableLayoutPanel
        Me.txtidNote = New System.Windows.Forms.TextBox
        Me.chkSommeilPrincipe = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.tblyPnlTab3DroiteLigne02 = New System.Windows.Forms.TableLayoutPanel
        Me.txtNumPrincipe = New System.Windows.Forms.TextBox
        Me.txtTitrePrincipe = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.tblyPnlTab3DroiteLigne03 = New System.Windows.Forms.TableLayoutPanel
        Me.cmbNiveauPrinicpe = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtTextePrincipe = New System.Windows.Forms.TextBox
        Me.picPrincipeIMG = New System.Windows.Forms.PictureBox
        Me.tblyPnlTab3gaucheLigne06 = New System.Windows.Forms.TableLayoutPanel
        Me.btnIMGPrincipes = New System.Windows.Forms.Button
        Me.txtIMGPrincipeLegend = New System.Windows.Forms.TextBox
        Me.chkIMGPrincipeSupprimer = New System.Windows.Forms.CheckBox
        Me.btnIMGPrincipeVider = New System.Windows.Forms.Button
        Me.tblyPnlTab3droite = New System.Windows.Forms.TableLayoutPanel
        Me.tblyPnlTab3droiteLigneBoutons = New System.Windows.Forms.TableLayoutPanel
        Me.btnEnregistrerPrincipe = New System.Windows.Forms.Button
        Me.btnDupliquerPrincipes = New System.Windows.Forms.Button
        Me.dtgvListePrincipes = New System.Windows.Forms.DataGridView
        Me.cntxtMnuGrillePrincipes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cntxtGEditer = New System.Windows.Forms.ToolStripMenuItem
        Me.cntxtGSupprimer = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SélectionnerToutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MettreEnSommeilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RécativerLaSélectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tabNotes = New System.Windows.Forms.TabPage
        Me.tblyPnGlobal4 = New System.Windows.Forms.TableLayoutPanel
        Me.tblyPnlTab4Gauche = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.txtiDNote4 = New System.Windows.Forms.TextBox
        Me.txtTitreNote4 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.tblyPnlTextes4 = New System.Windows.Forms.TableLayoutPanel
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtTexteNote4Before = New System.Windows.Forms.TextBox
        Me.txtTexteNote4After = New System.Windows.Forms.TextBox
        Me.TabCntrlImages = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.tblyPnlTab4Image1 = New System.Windows.Forms.TableLayoutPanel
        Me.tblyPnlTab4Image1Boutons = New System.Windows.Forms.TableLayoutPanel
        Me.btnIMG1Notes4 = New System.Windows.Forms.Button
        Me.txtLegendIMG1Tab4 = New System.Windows.Forms.TextBox
        Me.chkIgnorerIMG1Tab4 = New System.Windows.Forms.CheckBox
        Me.btnIMG1Notes4Vider = New System.Windows.Forms.Button
        Me.picIMG1Notes4 = New System.Windows.Forms.PictureBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.tblyPnlTab4Image2 = New System.Windows.Forms.TableLayoutPanel
        Me.tblyPnlTab4Image2Boutons = New System.Windows.Forms.TableLayoutPanel
        Me.btnIMG2Notes4 = New System.Windows.Forms.Button
        Me.txtLegendIMG2Tab4 = New System.Windows.Forms.TextBox
        Me.chkIgnorerIMG2Tab4 = New System.Windows.Forms.CheckBox
        Me.btnIMG2Notes4Vider = New System.Windows.Forms.Button
        Me.picIMG2Notes4 = New System.Windows.Forms.PictureBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.tblyPnlTab4Droite = New System.Windows.Forms.TableLayoutPanel
        Me.tblyPnlTab4DroiteBoutons = New System.Windows.Forms.TableLayoutPanel
        Me.btnEnregistrerNotes4 = New System.Windows.Forms.Button
        Me.btnProposerNotes4 = New System.Windows.Forms.Button
        Me.dtgvNotes = New System.Windows.Forms.DataGridView
        Me.tabPréférences = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmbNatureEF = New System.Windows.Forms.ComboBox
        Me.chkMasquerN_1 = New System.Windows.Forms.CheckBox
        Me.chkMasquerColonneVariation = New System.Windows.Forms.CheckBox
        Me.btnEnregistrerPréférences = New System.Windows.Forms.Button
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel
        Me.Label22 = New System.Windows.Forms.Label
        Me.cmbNombreDécimales = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.tblyPnlGlobal = New System.Windows.Forms.TableLayoutPanel
        Me.tblyPnlLigneDéclaration = New System.Windows.Forms.TableLayoutPanel
        Me.picDeclarationGood = New System.Windows.Forms.PictureBox
        Me.lblDéclaration = New System.Windows.Forms.Label
        Me.picDeclarationError = New System.Windows.Forms.PictureBox
        Me.txtNumDéclar = New System.Windows.Forms.TextBox
        Me.btnRechercheDéclar = New System.Windows.Forms.Button
        Me.cmbTypeDépôt = New System.Windows.Forms.ComboBox
        Me.cmbNatureDépôt = New System.Windows.Forms.ComboBox
        Me.tblyPnlBoutonApercu = New System.Windows.Forms.TableLayoutPanel
        Me.btnEnregistrerCommeModèle = New System.Windows.Forms.Button
        Me.lblMessageAuxUsers = New System.Windows.Forms.Label
        Me.btnApercuEF = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label15 = New System.Windows.Forms.Label
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel
        Me.tab.SuspendLayout()
        Me.cntxtMnuGrilleNotes.SuspendLayout()
        Me.tabIC.SuspendLayout()
        Me.tblyPnliCGlobal.SuspendLayout()
        Me.tblyPnliCGauhe.SuspendLayout()
        Me.tblyPnliCCapital.SuspendLayout()
        Me.tblyPnliCCréation.SuspendLayout()
        Me.cntxtMnuTextes.SuspendLayout()
        Me.tblyPnliCTypeSociété.SuspendLayout()
        Me.tblyPnliCEffectif.SuspendLayout()
        Me.tblyPnliCActivité.SuspendLayout()
        Me.tblyPnliCDroite.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.picIMG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntxtMnuImages.SuspendLayout()
        CType(Me.picIMG2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabReferentiel.SuspendLayout()
        Me.tblyPnlTabReference.SuspendLayout()
        Me.tblyPnlTabReferenceGauche.SuspendLayout()
        Me.tblyPnlTabReferenceFroite.SuspendLayout()
        Me.tabBases.SuspendLayout()
        Me.tblyPnlGlobal3.SuspendLayout()
        Me.tblyPnlTab3Gauche.SuspendLayout()
        Me.tblyPnlTab3DroiteLigne01.SuspendLayout()
        Me.tblyPnlTab3DroiteLigne02.SuspendLayout()
        Me.tblyPnlTab3DroiteLigne03.SuspendLayout()
        CType(Me.picPrincipeIMG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblyPnlTab3gaucheLigne06.SuspendLayout()
        Me.tblyPnlTab3droite.SuspendLayout()
        Me.tblyPnlTab3droiteLigneBoutons.SuspendLayout()
        CType(Me.dtgvListePrincipes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntxtMnuGrillePrincipes.SuspendLayout()
        Me.tabNotes.SuspendLayout()
        Me.tblyPnGlobal4.SuspendLayout()
        Me.tblyPnlTab4Gauche.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.tblyPnlTextes4.SuspendLayout()
        Me.TabCntrlImages.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.tblyPnlTab4Image1.SuspendLayout()
        Me.tblyPnlTab4Image1Boutons.SuspendLayout()
        CType(Me.picIMG1Notes4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.tblyPnlTab4Image2.SuspendLayout()
        Me.tblyPnlTab4Image2Boutons.SuspendLayout()
        CType(Me.picIMG2Notes4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblyPnlTab4Droite.SuspendLayout()
        Me.tblyPnlTab4DroiteBoutons.SuspendLayout()
        CType(Me.dtgvNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPréférences.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.tblyPnlGlobal.SuspendLayout()
        Me.tblyPnlLigneDéclaration.SuspendLayout()
        CType(Me.picDeclarationGood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDeclarationError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblyPnlBoutonApercu.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab
        '
        Me.tab.ContextMenuStrip = Me.cntxtMnuGrilleNotes
        Me.tab.Controls.Add(Me.tabIC)
        Me.tab.Controls.Add(Me.tabReferentiel)
        Me.tab.Controls.Add(Me.tabBases)
        Me.tab.Controls.Add(Me.tabNotes)
        Me.tab.Controls.Add(Me.tabPréférences)
        Me.tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab.Location = New System.Drawing.Point(3, 39)
        Me.tab.Name = "tab"
        Me.tab.SelectedIndex = 0
        Me.tab.Size = New System.Drawing.Size(933, 509)
        Me.tab.TabIndex = 1
        '
        'cntxtMnuGrilleNotes
        '
        Me.cntxtMnuGrilleNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cntxtMnuGrilleNotes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.cntxtMnuGrilleNotes.Name = "ContextMenuGrilleChèque"
        Me.cntxtMnuGrilleNotes.Size = New System.Drawing.Size(121, 28)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(120, 24)
        Me.ToolStripMenuItem1.Text = "Editer"
        '
        'tabIC
        '
        Me.tabIC.Controls.Add(Me.tblyPnliCGlobal)
        Me.tabIC.Location = New System.Drawing.Point(4, 25)
        Me.tabIC.Name = "tabIC"
        Me.tabIC.Padding = New System.Windows.Forms.Padding(3)
        Me.tabIC.Size = New System.Drawing.Size(925, 480)
        Me.tabIC.TabIndex = 0
        Me.tabIC.Text = "Informations Complémentaires Société"
        Me.tabIC.UseVisualStyleBackColor = True
        '
        'tblyPnliCGlobal
        '
        Me.tblyPnliCGlobal.ColumnCount = 2
        Me.tblyPnliCGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnliCGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnliCGlobal.Controls.Add(Me.tblyPnliCGauhe, 0, 0)
        Me.tblyPnliCGlobal.Controls.Add(Me.tblyPnliCDroite, 1, 0)
        Me.tblyPnliCGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnliCGlobal.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnliCGlobal.Name = "tblyPnliCGlobal"
        Me.tblyPnliCGlobal.RowCount = 1
        Me.tblyPnliCGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnliCGlobal.Size = New System.Drawing.Size(919, 474)
        Me.tblyPnliCGlobal.TabIndex = 33
        '
        'tblyPnliCGauhe
        '
        Me.tblyPnliCGauhe.ColumnCount = 1
        Me.tblyPnliCGauhe.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnliCGauhe.Controls.Add(Me.btnModifier, 0, 8)
        Me.tblyPnliCGauhe.Controls.Add(Me.tblyPnliCCapital, 0, 1)
        Me.tblyPnliCGauhe.Controls.Add(Me.tblyPnliCCréation, 0, 4)
        Me.tblyPnliCGauhe.Controls.Add(Me.tblyPnliCTypeSociété, 0, 2)
        Me.tblyPnliCGauhe.Controls.Add(Me.tblyPnliCEffectif, 0, 3)
        Me.tblyPnliCGauhe.Controls.Add(Me.Label6, 0, 6)
        Me.tblyPnliCGauhe.Controls.Add(Me.tblyPnliCActivité, 0, 5)
        Me.tblyPnliCGauhe.Controls.Add(Me.Label1, 0, 0)
        Me.tblyPnliCGauhe.Controls.Add(Me.txtDescriptionMemo, 0, 7)
        Me.tblyPnliCGauhe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnliCGauhe.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnliCGauhe.Name = "tblyPnliCGauhe"
        Me.tblyPnliCGauhe.RowCount = 9
        Me.tblyPnliCGauhe.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblyPnliCGauhe.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnliCGauhe.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnliCGauhe.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnliCGauhe.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnliCGauhe.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnliCGauhe.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblyPnliCGauhe.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnliCGauhe.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnliCGauhe.Size = New System.Drawing.Size(453, 468)
        Me.tblyPnliCGauhe.TabIndex = 29
        '
        'btnModifier
        '
        Me.btnModifier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnModifier.Location = New System.Drawing.Point(3, 411)
        Me.btnModifier.Name = "btnModifier"
        Me.btnModifier.Size = New System.Drawing.Size(447, 54)
        Me.btnModifier.TabIndex = 14
        Me.btnModifier.Text = "&Enregistrer"
        Me.btnModifier.UseVisualStyleBackColor = True
        '
        'tblyPnliCCapital
        '
        Me.tblyPnliCCapital.ColumnCount = 2
        Me.tblyPnliCCapital.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.tblyPnliCCapital.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnliCCapital.Controls.Add(Me.Label2, 0, 0)
        Me.tblyPnliCCapital.Controls.Add(Me.txtCapital, 1, 0)
        Me.tblyPnliCCapital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnliCCapital.Location = New System.Drawing.Point(3, 21)
        Me.tblyPnliCCapital.Name = "tblyPnliCCapital"
        Me.tblyPnliCCapital.RowCount = 1
        Me.tblyPnliCCapital.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnliCCapital.Size = New System.Drawing.Size(447, 29)
        Me.tblyPnliCCapital.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 29)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Capital Social :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCapital
        '
        Me.txtCapital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCapital.Location = New System.Drawing.Point(173, 3)
        Me.txtCapital.Name = "txtCapital"
        Me.txtCapital.Size = New System.Drawing.Size(271, 23)
        Me.txtCapital.TabIndex = 0
        Me.txtCapital.Text = "0"
        '
        'tblyPnliCCréation
        '
        Me.tblyPnliCCréation.ColumnCount = 2
        Me.tblyPnliCCréation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.tblyPnliCCréation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnliCCréation.Controls.Add(Me.Label4, 0, 0)
        Me.tblyPnliCCréation.Controls.Add(Me.txtCrééLe, 1, 0)
        Me.tblyPnliCCréation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnliCCréation.Location = New System.Drawing.Point(3, 126)
        Me.tblyPnliCCréation.Name = "tblyPnliCCréation"
        Me.tblyPnliCCréation.RowCount = 1
        Me.tblyPnliCCréation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnliCCréation.Size = New System.Drawing.Size(447, 29)
        Me.tblyPnliCCréation.TabIndex = 28
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(164, 29)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Créée depuis :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCrééLe
        '
        Me.txtCrééLe.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtCrééLe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCrééLe.Location = New System.Drawing.Point(173, 3)
        Me.txtCrééLe.Name = "txtCrééLe"
        Me.txtCrééLe.Size = New System.Drawing.Size(271, 23)
        Me.txtCrééLe.TabIndex = 3
        '
        'cntxtMnuTextes
        '
        Me.cntxtMnuTextes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cntxtMnuTextes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SélectionnerToutToolStripMenuItem1, Me.CollerToolStripMenuItem, Me.CopierToolStripMenuItem, Me.CouperToolStripMenuItem})
        Me.cntxtMnuTextes.Name = "ContextMenuGrilleChèque"
        Me.cntxtMnuTextes.Size = New System.Drawing.Size(257, 122)
        '
        'SélectionnerToutToolStripMenuItem1
        '
        Me.SélectionnerToutToolStripMenuItem1.Name = "SélectionnerToutToolStripMenuItem1"
        Me.SélectionnerToutToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SélectionnerToutToolStripMenuItem1.Size = New System.Drawing.Size(256, 24)
        Me.SélectionnerToutToolStripMenuItem1.Text = "&Sélectionner Tout"
        '
        'CollerToolStripMenuItem
        '
        Me.CollerToolStripMenuItem.Image = CType(resources.GetObject("CollerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CollerToolStripMenuItem.Name = "CollerToolStripMenuItem"
        Me.CollerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.CollerToolStripMenuItem.Size = New System.Drawing.Size(256, 24)
        Me.CollerToolStripMenuItem.Text = "&Coller"
        '
        'CopierToolStripMenuItem
        '
        Me.CopierToolStripMenuItem.Image = CType(resources.GetObject("CopierToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopierToolStripMenuItem.Name = "CopierToolStripMenuItem"
        Me.CopierToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopierToolStripMenuItem.Size = New System.Drawing.Size(256, 24)
        Me.CopierToolStripMenuItem.Text = "Copier"
        '
        'CouperToolStripMenuItem
        '
        Me.CouperToolStripMenuItem.Image = CType(resources.GetObject("CouperToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CouperToolStripMenuItem.Name = "CouperToolStripMenuItem"
        Me.CouperToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CouperToolStripMenuItem.Size = New System.Drawing.Size(256, 24)
        Me.CouperToolStripMenuItem.Text = "Couper"
        '
        'tblyPnliCTypeSociété
        '
        Me.tblyPnliCTypeSociété.ColumnCount = 2
        Me.tblyPnliCTypeSociété.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.tblyPnliCTypeSociété.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnliCTypeSociété.Controls.Add(Me.Label7, 0, 0)
        Me.tblyPnliCTypeSociété.Controls.Add(Me.txtRégime, 1, 0)
        Me.tblyPnliCTypeSociété.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnliCTypeSociété.Location = New System.Drawing.Point(3, 56)
        Me.tblyPnliCTypeSociété.Name = "tblyPnliCTypeSociété"
        Me.tblyPnliCTypeSociété.RowCount = 1
        Me.tblyPnliCTypeSociété.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnliCTypeSociété.Size = New System.Drawing.Size(447, 29)
        Me.tblyPnliCTypeSociété.TabIndex = 25
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(164, 29)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Type de Société :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRégime
        '
        Me.txtRégime.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtRégime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRégime.Location = New System.Drawing.Point(173, 3)
        Me.txtRégime.Name = "txtRégime"
        Me.txtRégime.Size = New System.Drawing.Size(271, 23)
        Me.txtRégime.TabIndex = 1
        '
        'tblyPnliCEffectif
        '
        Me.tblyPnliCEffectif.ColumnCount = 2
        Me.tblyPnliCEffectif.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.tblyPnliCEffectif.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnliCEffectif.Controls.Add(Me.Label3, 0, 0)
        Me.tblyPnliCEffectif.Controls.Add(Me.txtEffectif, 1, 0)
        Me.tblyPnliCEffectif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnliCEffectif.Location = New System.Drawing.Point(3, 91)
        Me.tblyPnliCEffectif.Name = "tblyPnliCEffectif"
        Me.tblyPnliCEffectif.RowCount = 1
        Me.tblyPnliCEffectif.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnliCEffectif.Size = New System.Drawing.Size(447, 29)
        Me.tblyPnliCEffectif.TabIndex = 24
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(164, 29)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Effectif moyen :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEffectif
        '
        Me.txtEffectif.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtEffectif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEffectif.Location = New System.Drawing.Point(173, 3)
        Me.txtEffectif.Name = "txtEffectif"
        Me.txtEffectif.Size = New System.Drawing.Size(271, 23)
        Me.txtEffectif.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(3, 193)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(447, 18)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Texte de présentation de la Société :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tblyPnliCActivité
        '
        Me.tblyPnliCActivité.ColumnCount = 2
        Me.tblyPnliCActivité.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.tblyPnliCActivité.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnliCActivité.Controls.Add(Me.Label5, 0, 0)
        Me.tblyPnliCActivité.Controls.Add(Me.txtActivitéLe, 1, 0)
        Me.tblyPnliCActivité.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnliCActivité.Location = New System.Drawing.Point(3, 161)
        Me.tblyPnliCActivité.Name = "tblyPnliCActivité"
        Me.tblyPnliCActivité.RowCount = 1
        Me.tblyPnliCActivité.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnliCActivité.Size = New System.Drawing.Size(447, 29)
        Me.tblyPnliCActivité.TabIndex = 26
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(164, 29)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Entrée en activité depuis :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtActivitéLe
        '
        Me.txtActivitéLe.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtActivitéLe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtActivitéLe.Location = New System.Drawing.Point(173, 3)
        Me.txtActivitéLe.Name = "txtActivitéLe"
        Me.txtActivitéLe.Size = New System.Drawing.Size(271, 23)
        Me.txtActivitéLe.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(447, 18)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "1. Présentation générale de la société :"
        '
        'txtDescriptionMemo
        '
        Me.txtDescriptionMemo.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtDescriptionMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescriptionMemo.Location = New System.Drawing.Point(3, 214)
        Me.txtDescriptionMemo.Multiline = True
        Me.txtDescriptionMemo.Name = "txtDescriptionMemo"
        Me.txtDescriptionMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescriptionMemo.Size = New System.Drawing.Size(447, 191)
        Me.txtDescriptionMemo.TabIndex = 5
        '
        'tblyPnliCDroite
        '
        Me.tblyPnliCDroite.ColumnCount = 1
        Me.tblyPnliCDroite.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnliCDroite.Controls.Add(Me.TableLayoutPanel9, 0, 4)
        Me.tblyPnliCDroite.Controls.Add(Me.TableLayoutPanel2, 0, 2)
        Me.tblyPnliCDroite.Controls.Add(Me.Label8, 0, 0)
        Me.tblyPnliCDroite.Controls.Add(Me.picIMG1, 0, 1)
        Me.tblyPnliCDroite.Controls.Add(Me.picIMG2, 0, 3)
        Me.tblyPnliCDroite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnliCDroite.Location = New System.Drawing.Point(462, 3)
        Me.tblyPnliCDroite.Name = "tblyPnliCDroite"
        Me.tblyPnliCDroite.RowCount = 5
        Me.tblyPnliCDroite.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblyPnliCDroite.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnliCDroite.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnliCDroite.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnliCDroite.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnliCDroite.Size = New System.Drawing.Size(454, 468)
        Me.tblyPnliCDroite.TabIndex = 32
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 3
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.txtIMG2légende, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.btnIMG2Vider, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.btnIMG2, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.chkIMG2Ignorer, 0, 1)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 411)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 2
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(448, 54)
        Me.TableLayoutPanel9.TabIndex = 31
        '
        'txtIMG2légende
        '
        Me.txtIMG2légende.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIMG2légende.Location = New System.Drawing.Point(3, 3)
        Me.txtIMG2légende.Name = "txtIMG2légende"
        Me.txtIMG2légende.Size = New System.Drawing.Size(299, 23)
        Me.txtIMG2légende.TabIndex = 11
        '
        'btnIMG2Vider
        '
        Me.btnIMG2Vider.BackgroundImage = CType(resources.GetObject("btnIMG2Vider.BackgroundImage"), System.Drawing.Image)
        Me.btnIMG2Vider.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnIMG2Vider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIMG2Vider.Location = New System.Drawing.Point(308, 3)
        Me.btnIMG2Vider.Name = "btnIMG2Vider"
        Me.TableLayoutPanel9.SetRowSpan(Me.btnIMG2Vider, 2)
        Me.btnIMG2Vider.Size = New System.Drawing.Size(42, 48)
        Me.btnIMG2Vider.TabIndex = 13
        Me.btnIMG2Vider.UseVisualStyleBackColor = True
        '
        'btnIMG2
        '
        Me.btnIMG2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIMG2.Location = New System.Drawing.Point(356, 3)
        Me.btnIMG2.Name = "btnIMG2"
        Me.TableLayoutPanel9.SetRowSpan(Me.btnIMG2, 2)
        Me.btnIMG2.Size = New System.Drawing.Size(89, 48)
        Me.btnIMG2.TabIndex = 10
        Me.btnIMG2.Text = "&Joindre illustration"
        Me.ToolTip1.SetToolTip(Me.btnIMG2, "Cliquez pour joindre une image : Tableau, Graphique, Photo, ...")
        Me.btnIMG2.UseVisualStyleBackColor = True
        '
        'chkIMG2Ignorer
        '
        Me.chkIMG2Ignorer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkIMG2Ignorer.Location = New System.Drawing.Point(3, 32)
        Me.chkIMG2Ignorer.Name = "chkIMG2Ignorer"
        Me.chkIMG2Ignorer.Size = New System.Drawing.Size(299, 19)
        Me.chkIMG2Ignorer.TabIndex = 12
        Me.chkIMG2Ignorer.Text = "Ne pas afficher la deuxième image"
        Me.chkIMG2Ignorer.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnIMG1Vider, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnIMG1, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkIMG1Ignorer, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtIMG1légende, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 186)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(448, 54)
        Me.TableLayoutPanel2.TabIndex = 30
        '
        'btnIMG1Vider
        '
        Me.btnIMG1Vider.BackgroundImage = CType(resources.GetObject("btnIMG1Vider.BackgroundImage"), System.Drawing.Image)
        Me.btnIMG1Vider.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnIMG1Vider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIMG1Vider.Location = New System.Drawing.Point(308, 3)
        Me.btnIMG1Vider.Name = "btnIMG1Vider"
        Me.TableLayoutPanel2.SetRowSpan(Me.btnIMG1Vider, 2)
        Me.btnIMG1Vider.Size = New System.Drawing.Size(42, 48)
        Me.btnIMG1Vider.TabIndex = 9
        Me.btnIMG1Vider.UseVisualStyleBackColor = True
        '
        'btnIMG1
        '
        Me.btnIMG1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIMG1.Location = New System.Drawing.Point(356, 3)
        Me.btnIMG1.Name = "btnIMG1"
        Me.TableLayoutPanel2.SetRowSpan(Me.btnIMG1, 2)
        Me.btnIMG1.Size = New System.Drawing.Size(89, 48)
        Me.btnIMG1.TabIndex = 6
        Me.btnIMG1.Text = "&Joindre illustration"
        Me.ToolTip1.SetToolTip(Me.btnIMG1, "Cliquez pour joindre une image : Tableau, Graphique, Photo, ...")
        Me.btnIMG1.UseVisualStyleBackColor = True
        '
        'chkIMG1Ignorer
        '
        Me.chkIMG1Ignorer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkIMG1Ignorer.Location = New System.Drawing.Point(3, 32)
        Me.chkIMG1Ignorer.Name = "chkIMG1Ignorer"
        Me.chkIMG1Ignorer.Size = New System.Drawing.Size(299, 19)
        Me.chkIMG1Ignorer.TabIndex = 8
        Me.chkIMG1Ignorer.Text = "Ne pas afficher la première image"
        Me.chkIMG1Ignorer.UseVisualStyleBackColor = True
        '
        'txtIMG1légende
        '
        Me.txtIMG1légende.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIMG1légende.Location = New System.Drawing.Point(3, 3)
        Me.txtIMG1légende.Name = "txtIMG1légende"
        Me.txtIMG1légende.Size = New System.Drawing.Size(299, 23)
        Me.txtIMG1légende.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(448, 18)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Images d'illustration de la présentation :"
        '
        'picIMG1
        '
        Me.picIMG1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picIMG1.ContextMenuStrip = Me.cntxtMnuImages
        Me.picIMG1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picIMG1.Location = New System.Drawing.Point(3, 21)
        Me.picIMG1.Name = "picIMG1"
        Me.picIMG1.Size = New System.Drawing.Size(448, 159)
        Me.picIMG1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIMG1.TabIndex = 8
        Me.picIMG1.TabStop = False
        '
        'cntxtMnuImages
        '
        Me.cntxtMnuImages.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cntxtMnuImages.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.DétacherLimageToolStripMenuItem})
        Me.cntxtMnuImages.Name = "ContextMenuGrilleChèque"
        Me.cntxtMnuImages.Size = New System.Drawing.Size(264, 52)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(263, 24)
        Me.ToolStripMenuItem2.Text = "&Joindre une Image"
        '
        'DétacherLimageToolStripMenuItem
        '
        Me.DétacherLimageToolStripMenuItem.Image = CType(resources.GetObject("DétacherLimageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DétacherLimageToolStripMenuItem.Name = "DétacherLimageToolStripMenuItem"
        Me.DétacherLimageToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.DétacherLimageToolStripMenuItem.Size = New System.Drawing.Size(263, 24)
        Me.DétacherLimageToolStripMenuItem.Text = "&Détacher l'image"
        '
        'picIMG2
        '
        Me.picIMG2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picIMG2.ContextMenuStrip = Me.cntxtMnuImages
        Me.picIMG2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picIMG2.Location = New System.Drawing.Point(3, 246)
        Me.picIMG2.Name = "picIMG2"
        Me.picIMG2.Size = New System.Drawing.Size(448, 159)
        Me.picIMG2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIMG2.TabIndex = 9
        Me.picIMG2.TabStop = False
        '
        'tabReferentiel
        '
        Me.tabReferentiel.Controls.Add(Me.tblyPnlTabReference)
        Me.tabReferentiel.Location = New System.Drawing.Point(4, 25)
        Me.tabReferentiel.Name = "tabReferentiel"
        Me.tabReferentiel.Padding = New System.Windows.Forms.Padding(3)
        Me.tabReferentiel.Size = New System.Drawing.Size(925, 480)
        Me.tabReferentiel.TabIndex = 1
        Me.tabReferentiel.Text = "Référentiel Comptable"
        Me.tabReferentiel.UseVisualStyleBackColor = True
        '
        'tblyPnlTabReference
        '
        Me.tblyPnlTabReference.ColumnCount = 2
        Me.tblyPnlTabReference.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnlTabReference.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnlTabReference.Controls.Add(Me.btnEnregistrer23, 0, 1)
        Me.tblyPnlTabReference.Controls.Add(Me.tblyPnlTabReferenceGauche, 0, 0)
        Me.tblyPnlTabReference.Controls.Add(Me.tblyPnlTabReferenceFroite, 1, 0)
        Me.tblyPnlTabReference.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTabReference.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlTabReference.Name = "tblyPnlTabReference"
        Me.tblyPnlTabReference.RowCount = 2
        Me.tblyPnlTabReference.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTabReference.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlTabReference.Size = New System.Drawing.Size(919, 474)
        Me.tblyPnlTabReference.TabIndex = 29
        '
        'btnEnregistrer23
        '
        Me.tblyPnlTabReference.SetColumnSpan(Me.btnEnregistrer23, 2)
        Me.btnEnregistrer23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEnregistrer23.Location = New System.Drawing.Point(3, 417)
        Me.btnEnregistrer23.Name = "btnEnregistrer23"
        Me.btnEnregistrer23.Size = New System.Drawing.Size(913, 54)
        Me.btnEnregistrer23.TabIndex = 4
        Me.btnEnregistrer23.Text = "&Enregistrer"
        Me.btnEnregistrer23.UseVisualStyleBackColor = True
        '
        'tblyPnlTabReferenceGauche
        '
        Me.tblyPnlTabReferenceGauche.ColumnCount = 1
        Me.tblyPnlTabReferenceGauche.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTabReferenceGauche.Controls.Add(Me.Label9, 0, 0)
        Me.tblyPnlTabReferenceGauche.Controls.Add(Me.txtReferentielMemo, 0, 2)
        Me.tblyPnlTabReferenceGauche.Controls.Add(Me.btnDupliquerRef, 0, 1)
        Me.tblyPnlTabReferenceGauche.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTabReferenceGauche.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlTabReferenceGauche.Name = "tblyPnlTabReferenceGauche"
        Me.tblyPnlTabReferenceGauche.RowCount = 3
        Me.tblyPnlTabReferenceGauche.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblyPnlTabReferenceGauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlTabReferenceGauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTabReferenceGauche.Size = New System.Drawing.Size(453, 408)
        Me.tblyPnlTabReferenceGauche.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(3, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(447, 18)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "2. Référentiel d'élaboration des Etats Financiers :"
        '
        'txtReferentielMemo
        '
        Me.txtReferentielMemo.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtReferentielMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtReferentielMemo.Location = New System.Drawing.Point(3, 56)
        Me.txtReferentielMemo.Multiline = True
        Me.txtReferentielMemo.Name = "txtReferentielMemo"
        Me.txtReferentielMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReferentielMemo.Size = New System.Drawing.Size(447, 349)
        Me.txtReferentielMemo.TabIndex = 0
        '
        'btnDupliquerRef
        '
        Me.btnDupliquerRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDupliquerRef.Location = New System.Drawing.Point(3, 21)
        Me.btnDupliquerRef.Name = "btnDupliquerRef"
        Me.btnDupliquerRef.Size = New System.Drawing.Size(447, 29)
        Me.btnDupliquerRef.TabIndex = 1
        Me.btnDupliquerRef.Text = "&Proposer du texte pour le référentiel"
        Me.btnDupliquerRef.UseVisualStyleBackColor = True
        '
        'tblyPnlTabReferenceFroite
        '
        Me.tblyPnlTabReferenceFroite.ColumnCount = 1
        Me.tblyPnlTabReferenceFroite.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTabReferenceFroite.Controls.Add(Me.Label10, 0, 0)
        Me.tblyPnlTabReferenceFroite.Controls.Add(Me.txtBasesMemo, 0, 2)
        Me.tblyPnlTabReferenceFroite.Controls.Add(Me.btnDupliquerBases, 0, 1)
        Me.tblyPnlTabReferenceFroite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTabReferenceFroite.Location = New System.Drawing.Point(462, 3)
        Me.tblyPnlTabReferenceFroite.Name = "tblyPnlTabReferenceFroite"
        Me.tblyPnlTabReferenceFroite.RowCount = 3
        Me.tblyPnlTabReferenceFroite.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblyPnlTabReferenceFroite.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlTabReferenceFroite.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTabReferenceFroite.Size = New System.Drawing.Size(454, 408)
        Me.tblyPnlTabReferenceFroite.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(448, 18)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "3. Bases de mesures et Principes comptables pertinents appliqués :"
        '
        'txtBasesMemo
        '
        Me.txtBasesMemo.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtBasesMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBasesMemo.Location = New System.Drawing.Point(3, 56)
        Me.txtBasesMemo.Multiline = True
        Me.txtBasesMemo.Name = "txtBasesMemo"
        Me.txtBasesMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBasesMemo.Size = New System.Drawing.Size(448, 349)
        Me.txtBasesMemo.TabIndex = 2
        '
        'btnDupliquerBases
        '
        Me.btnDupliquerBases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDupliquerBases.Location = New System.Drawing.Point(3, 21)
        Me.btnDupliquerBases.Name = "btnDupliquerBases"
        Me.btnDupliquerBases.Size = New System.Drawing.Size(448, 29)
        Me.btnDupliquerBases.TabIndex = 3
        Me.btnDupliquerBases.Text = "Proposer du texte pour les bases de &mesures"
        Me.btnDupliquerBases.UseVisualStyleBackColor = True
        '
        'tabBases
        '
        Me.tabBases.Controls.Add(Me.tblyPnlGlobal3)
        Me.tabBases.Location = New System.Drawing.Point(4, 25)
        Me.tabBases.Name = "tabBases"
        Me.tabBases.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBases.Size = New System.Drawing.Size(925, 480)
        Me.tabBases.TabIndex = 3
        Me.tabBases.Text = "Bases de Mesure"
        Me.tabBases.UseVisualStyleBackColor = True
        '
        'tblyPnlGlobal3
        '
        Me.tblyPnlGlobal3.ColumnCount = 2
        Me.tblyPnlGlobal3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 440.0!))
        Me.tblyPnlGlobal3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal3.Controls.Add(Me.tblyPnlTab3Gauche, 0, 0)
        Me.tblyPnlGlobal3.Controls.Add(Me.tblyPnlTab3droite, 1, 0)
        Me.tblyPnlGlobal3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGlobal3.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlGlobal3.Name = "tblyPnlGlobal3"
        Me.tblyPnlGlobal3.RowCount = 1
        Me.tblyPnlGlobal3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal3.Size = New System.Drawing.Size(919, 474)
        Me.tblyPnlGlobal3.TabIndex = 0
        '
        'tblyPnlTab3Gauche
        '
        Me.tblyPnlTab3Gauche.ColumnCount = 1
        Me.tblyPnlTab3Gauche.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab3Gauche.Controls.Add(Me.tblyPnlTab3DroiteLigne01, 0, 0)
        Me.tblyPnlTab3Gauche.Controls.Add(Me.tblyPnlTab3DroiteLigne02, 0, 1)
        Me.tblyPnlTab3Gauche.Controls.Add(Me.tblyPnlTab3DroiteLigne03, 0, 2)
        Me.tblyPnlTab3Gauche.Controls.Add(Me.Label13, 0, 4)
        Me.tblyPnlTab3Gauche.Controls.Add(Me.txtTextePrincipe, 0, 3)
        Me.tblyPnlTab3Gauche.Controls.Add(Me.picPrincipeIMG, 0, 5)
        Me.tblyPnlTab3Gauche.Controls.Add(Me.tblyPnlTab3gaucheLigne06, 0, 6)
        Me.tblyPnlTab3Gauche.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab3Gauche.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlTab3Gauche.Name = "tblyPnlTab3Gauche"
        Me.tblyPnlTab3Gauche.RowCount = 7
        Me.tblyPnlTab3Gauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlTab3Gauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlTab3Gauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlTab3Gauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnlTab3Gauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tblyPnlTab3Gauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnlTab3Gauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.tblyPnlTab3Gauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlTab3Gauche.Size = New System.Drawing.Size(434, 468)
        Me.tblyPnlTab3Gauche.TabIndex = 0
        '
        'tblyPnlTab3DroiteLigne01
        '
        Me.tblyPnlTab3DroiteLigne01.ColumnCount = 4
        Me.tblyPnlTab3DroiteLigne01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tblyPnlTab3DroiteLigne01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlTab3DroiteLigne01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tblyPnlTab3DroiteLigne01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab3DroiteLigne01.Controls.Add(Me.txtidNote, 1, 0)
        Me.tblyPnlTab3DroiteLigne01.Controls.Add(Me.chkSommeilPrincipe, 3, 0)
        Me.tblyPnlTab3DroiteLigne01.Controls.Add(Me.Label16, 0, 0)
        Me.tblyPnlTab3DroiteLigne01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab3DroiteLigne01.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlTab3DroiteLigne01.Name = "tblyPnlTab3DroiteLigne01"
        Me.tblyPnlTab3DroiteLigne01.RowCount = 1
        Me.tblyPnlTab3DroiteLigne01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab3DroiteLigne01.Size = New System.Drawing.Size(428, 29)
        Me.tblyPnlTab3DroiteLigne01.TabIndex = 0
        '
        'txtidNote
        '
        Me.txtidNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtidNote.Enabled = False
        Me.txtidNote.Location = New System.Drawing.Point(73, 3)
        Me.txtidNote.Name = "txtidNote"
        Me.txtidNote.Size = New System.Drawing.Size(54, 23)
        Me.txtidNote.TabIndex = 0
        '
        'chkSommeilPrincipe
        '
        Me.chkSommeilPrincipe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkSommeilPrincipe.Location = New System.Drawing.Point(188, 3)
        Me.chkSommeilPrincipe.Name = "chkSommeilPrincipe"
        Me.chkSommeilPrincipe.Size = New System.Drawing.Size(237, 23)
        Me.chkSommeilPrincipe.TabIndex = 1
        Me.chkSommeilPrincipe.Text = "Mise en &Sommeil"
        Me.chkSommeilPrincipe.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Maroon
        Me.Label16.Location = New System.Drawing.Point(3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 29)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "iD Note :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tblyPnlTab3DroiteLigne02
        '
        Me.tblyPnlTab3DroiteLigne02.ColumnCount = 4
        Me.tblyPnlTab3DroiteLigne02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tblyPnlTab3DroiteLigne02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlTab3DroiteLigne02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tblyPnlTab3DroiteLigne02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab3DroiteLigne02.Controls.Add(Me.txtNumPrincipe, 1, 0)
        Me.tblyPnlTab3DroiteLigne02.Controls.Add(Me.txtTitrePrincipe, 3, 0)
        Me.tblyPnlTab3DroiteLigne02.Controls.Add(Me.Label11, 0, 0)
        Me.tblyPnlTab3DroiteLigne02.Controls.Add(Me.Label12, 2, 0)
        Me.tblyPnlTab3DroiteLigne02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab3DroiteLigne02.Location = New System.Drawing.Point(3, 38)
        Me.tblyPnlTab3DroiteLigne02.Name = "tblyPnlTab3DroiteLigne02"
        Me.tblyPnlTab3DroiteLigne02.RowCount = 1
        Me.tblyPnlTab3DroiteLigne02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab3DroiteLigne02.Size = New System.Drawing.Size(428, 29)
        Me.tblyPnlTab3DroiteLigne02.TabIndex = 1
        '
        'txtNumPrincipe
        '
        Me.txtNumPrincipe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNumPrincipe.Location = New System.Drawing.Point(73, 3)
        Me.txtNumPrincipe.Name = "txtNumPrincipe"
        Me.txtNumPrincipe.Size = New System.Drawing.Size(54, 23)
        Me.txtNumPrincipe.TabIndex = 0
        '
        'txtTitrePrincipe
        '
        Me.txtTitrePrincipe.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtTitrePrincipe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTitrePrincipe.Location = New System.Drawing.Point(188, 3)
        Me.txtTitrePrincipe.Name = "txtTitrePrincipe"
        Me.txtTitrePrincipe.Size = New System.Drawing.Size(237, 23)
        Me.txtTitrePrincipe.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(3, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 29)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Numéro :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Maroon
        Me.Label12.Location = New System.Drawing.Point(133, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 29)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "Titre :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tblyPnlTab3DroiteLigne03
        '
        Me.tblyPnlTab3DroiteLigne03.ColumnCount = 4
        Me.tblyPnlTab3DroiteLigne03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tblyPnlTab3DroiteLigne03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlTab3DroiteLigne03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tblyPnlTab3DroiteLigne03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab3DroiteLigne03.Controls.Add(Me.cmbNiveauPrinicpe, 1, 0)
        Me.tblyPnlTab3DroiteLigne03.Controls.Add(Me.Label14, 0, 0)
        Me.tblyPnlTab3DroiteLigne03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab3DroiteLigne03.Location = New System.Drawing.Point(3, 73)
        Me.tblyPnlTab3DroiteLigne03.Name = "tblyPnlTab3DroiteLigne03"
        Me.tblyPnlTab3DroiteLigne03.RowCount = 1
        Me.tblyPnlTab3DroiteLigne03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab3DroiteLigne03.Size = New System.Drawing.Size(428, 29)
        Me.tblyPnlTab3DroiteLigne03.TabIndex = 2
        '
        'cmbNiveauPrinicpe
        '
        Me.cmbNiveauPrinicpe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbNiveauPrinicpe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNiveauPrinicpe.FormattingEnabled = True
        Me.cmbNiveauPrinicpe.Items.AddRange(New Object() {"1", "2", "3"})
        Me.cmbNiveauPrinicpe.Location = New System.Drawing.Point(73, 3)
        Me.cmbNiveauPrinicpe.Name = "cmbNiveauPrinicpe"
        Me.cmbNiveauPrinicpe.Size = New System.Drawing.Size(54, 24)
        Me.cmbNiveauPrinicpe.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(3, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 29)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "Niveau :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Maroon
        Me.Label13.Location = New System.Drawing.Point(3, 242)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(428, 25)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "Images d'illustration de la présentation :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTextePrincipe
        '
        Me.txtTextePrincipe.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtTextePrincipe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTextePrincipe.Location = New System.Drawing.Point(3, 108)
        Me.txtTextePrincipe.Multiline = True
        Me.txtTextePrincipe.Name = "txtTextePrincipe"
        Me.txtTextePrincipe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTextePrincipe.Size = New System.Drawing.Size(428, 131)
        Me.txtTextePrincipe.TabIndex = 3
        '
        'picPrincipeIMG
        '
        Me.picPrincipeIMG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPrincipeIMG.ContextMenuStrip = Me.cntxtMnuImages
        Me.picPrincipeIMG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picPrincipeIMG.Location = New System.Drawing.Point(3, 270)
        Me.picPrincipeIMG.Name = "picPrincipeIMG"
        Me.picPrincipeIMG.Size = New System.Drawing.Size(428, 131)
        Me.picPrincipeIMG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPrincipeIMG.TabIndex = 35
        Me.picPrincipeIMG.TabStop = False
        '
        'tblyPnlTab3gaucheLigne06
        '
        Me.tblyPnlTab3gaucheLigne06.ColumnCount = 3
        Me.tblyPnlTab3gaucheLigne06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab3gaucheLigne06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.tblyPnlTab3gaucheLigne06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.tblyPnlTab3gaucheLigne06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlTab3gaucheLigne06.Controls.Add(Me.btnIMGPrincipes, 2, 0)
        Me.tblyPnlTab3gaucheLigne06.Controls.Add(Me.txtIMGPrincipeLegend, 0, 0)
        Me.tblyPnlTab3gaucheLigne06.Controls.Add(Me.chkIMGPrincipeSupprimer, 0, 1)
        Me.tblyPnlTab3gaucheLigne06.Controls.Add(Me.btnIMGPrincipeVider, 1, 0)
        Me.tblyPnlTab3gaucheLigne06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab3gaucheLigne06.Location = New System.Drawing.Point(3, 407)
        Me.tblyPnlTab3gaucheLigne06.Name = "tblyPnlTab3gaucheLigne06"
        Me.tblyPnlTab3gaucheLigne06.RowCount = 2
        Me.tblyPnlTab3gaucheLigne06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblyPnlTab3gaucheLigne06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblyPnlTab3gaucheLigne06.Size = New System.Drawing.Size(428, 58)
        Me.tblyPnlTab3gaucheLigne06.TabIndex = 45
        '
        'btnIMGPrincipes
        '
        Me.btnIMGPrincipes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIMGPrincipes.Location = New System.Drawing.Point(339, 3)
        Me.btnIMGPrincipes.Name = "btnIMGPrincipes"
        Me.tblyPnlTab3gaucheLigne06.SetRowSpan(Me.btnIMGPrincipes, 2)
        Me.btnIMGPrincipes.Size = New System.Drawing.Size(86, 54)
        Me.btnIMGPrincipes.TabIndex = 0
        Me.btnIMGPrincipes.Text = "&Joindre illustration"
        Me.ToolTip1.SetToolTip(Me.btnIMGPrincipes, "Cliquez pour joindre une image : Tableau, Graphique, Photo, ...")
        Me.btnIMGPrincipes.UseVisualStyleBackColor = True
        '
        'txtIMGPrincipeLegend
        '
        Me.txtIMGPrincipeLegend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIMGPrincipeLegend.Location = New System.Drawing.Point(3, 3)
        Me.txtIMGPrincipeLegend.Name = "txtIMGPrincipeLegend"
        Me.txtIMGPrincipeLegend.Size = New System.Drawing.Size(284, 23)
        Me.txtIMGPrincipeLegend.TabIndex = 1
        '
        'chkIMGPrincipeSupprimer
        '
        Me.chkIMGPrincipeSupprimer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkIMGPrincipeSupprimer.Location = New System.Drawing.Point(3, 33)
        Me.chkIMGPrincipeSupprimer.Name = "chkIMGPrincipeSupprimer"
        Me.chkIMGPrincipeSupprimer.Size = New System.Drawing.Size(284, 24)
        Me.chkIMGPrincipeSupprimer.TabIndex = 2
        Me.chkIMGPrincipeSupprimer.Text = "Ne pas afficher l'image"
        Me.chkIMGPrincipeSupprimer.UseVisualStyleBackColor = True
        '
        'btnIMGPrincipeVider
        '
        Me.btnIMGPrincipeVider.BackgroundImage = CType(resources.GetObject("btnIMGPrincipeVider.BackgroundImage"), System.Drawing.Image)
        Me.btnIMGPrincipeVider.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnIMGPrincipeVider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIMGPrincipeVider.Location = New System.Drawing.Point(293, 3)
        Me.btnIMGPrincipeVider.Name = "btnIMGPrincipeVider"
        Me.tblyPnlTab3gaucheLigne06.SetRowSpan(Me.btnIMGPrincipeVider, 2)
        Me.btnIMGPrincipeVider.Size = New System.Drawing.Size(40, 54)
        Me.btnIMGPrincipeVider.TabIndex = 3
        Me.btnIMGPrincipeVider.UseVisualStyleBackColor = True
        '
        'tblyPnlTab3droite
        '
        Me.tblyPnlTab3droite.ColumnCount = 1
        Me.tblyPnlTab3droite.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab3droite.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlTab3droite.Controls.Add(Me.tblyPnlTab3droiteLigneBoutons, 0, 1)
        Me.tblyPnlTab3droite.Controls.Add(Me.dtgvListePrincipes, 0, 0)
        Me.tblyPnlTab3droite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab3droite.Location = New System.Drawing.Point(443, 3)
        Me.tblyPnlTab3droite.Name = "tblyPnlTab3droite"
        Me.tblyPnlTab3droite.RowCount = 2
        Me.tblyPnlTab3droite.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab3droite.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlTab3droite.Size = New System.Drawing.Size(473, 468)
        Me.tblyPnlTab3droite.TabIndex = 1
        '
        'tblyPnlTab3droiteLigneBoutons
        '
        Me.tblyPnlTab3droiteLigneBoutons.ColumnCount = 3
        Me.tblyPnlTab3droiteLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlTab3droiteLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlTab3droiteLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab3droiteLigneBoutons.Controls.Add(Me.btnEnregistrerPrincipe, 0, 0)
        Me.tblyPnlTab3droiteLigneBoutons.Controls.Add(Me.btnDupliquerPrincipes, 1, 0)
        Me.tblyPnlTab3droiteLigneBoutons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab3droiteLigneBoutons.Location = New System.Drawing.Point(3, 411)
        Me.tblyPnlTab3droiteLigneBoutons.Name = "tblyPnlTab3droiteLigneBoutons"
        Me.tblyPnlTab3droiteLigneBoutons.RowCount = 1
        Me.tblyPnlTab3droiteLigneBoutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab3droiteLigneBoutons.Size = New System.Drawing.Size(467, 54)
        Me.tblyPnlTab3droiteLigneBoutons.TabIndex = 0
        '
        'btnEnregistrerPrincipe
        '
        Me.btnEnregistrerPrincipe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEnregistrerPrincipe.Location = New System.Drawing.Point(3, 3)
        Me.btnEnregistrerPrincipe.Name = "btnEnregistrerPrincipe"
        Me.btnEnregistrerPrincipe.Size = New System.Drawing.Size(114, 48)
        Me.btnEnregistrerPrincipe.TabIndex = 0
        Me.btnEnregistrerPrincipe.Text = "&Enregistrer"
        Me.btnEnregistrerPrincipe.UseVisualStyleBackColor = True
        '
        'btnDupliquerPrincipes
        '
        Me.tblyPnlTab3droiteLigneBoutons.SetColumnSpan(Me.btnDupliquerPrincipes, 2)
        Me.btnDupliquerPrincipes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDupliquerPrincipes.Location = New System.Drawing.Point(123, 3)
        Me.btnDupliquerPrincipes.Name = "btnDupliquerPrincipes"
        Me.btnDupliquerPrincipes.Size = New System.Drawing.Size(341, 48)
        Me.btnDupliquerPrincipes.TabIndex = 1
        Me.btnDupliquerPrincipes.Text = "Proposer un exemple de ""Principes et &Bases de Mesures"""
        Me.btnDupliquerPrincipes.UseVisualStyleBackColor = True
        '
        'dtgvListePrincipes
        '
        Me.dtgvListePrincipes.AllowUserToAddRows = False
        Me.dtgvListePrincipes.AllowUserToDeleteRows = False
        Me.dtgvListePrincipes.BackgroundColor = System.Drawing.Color.White
        Me.dtgvListePrincipes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvListePrincipes.ContextMenuStrip = Me.cntxtMnuGrillePrincipes
        Me.dtgvListePrincipes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvListePrincipes.Location = New System.Drawing.Point(3, 3)
        Me.dtgvListePrincipes.Name = "dtgvListePrincipes"
        Me.dtgvListePrincipes.ReadOnly = True
        Me.dtgvListePrincipes.Size = New System.Drawing.Size(467, 402)
        Me.dtgvListePrincipes.TabIndex = 1
        Me.dtgvListePrincipes.TabStop = False
        '
        'cntxtMnuGrillePrincipes
        '
        Me.cntxtMnuGrillePrincipes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cntxtMnuGrillePrincipes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cntxtGEditer, Me.cntxtGSupprimer, Me.ToolStripSeparator1, Me.SélectionnerToutToolStripMenuItem, Me.MettreEnSommeilToolStripMenuItem, Me.RécativerLaSélectionToolStripMenuItem})
        Me.cntxtMnuGrillePrincipes.Name = "ContextMenuGrilleChèque"
        Me.cntxtMnuGrillePrincipes.Size = New System.Drawing.Size(357, 130)
        '
        'cntxtGEditer
        '
        Me.cntxtGEditer.Image = CType(resources.GetObject("cntxtGEditer.Image"), System.Drawing.Image)
        Me.cntxtGEditer.Name = "cntxtGEditer"
        Me.cntxtGEditer.Size = New System.Drawing.Size(356, 24)
        Me.cntxtGEditer.Text = "Editer"
        '
        'cntxtGSupprimer
        '
        Me.cntxtGSupprimer.Image = CType(resources.GetObject("cntxtGSupprimer.Image"), System.Drawing.Image)
        Me.cntxtGSupprimer.Name = "cntxtGSupprimer"
        Me.cntxtGSupprimer.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.cntxtGSupprimer.Size = New System.Drawing.Size(356, 24)
        Me.cntxtGSupprimer.Text = "Supprimer"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(353, 6)
        Me.ToolStripSeparator1.Visible = False
        '
        'SélectionnerToutToolStripMenuItem
        '
        Me.SélectionnerToutToolStripMenuItem.Name = "SélectionnerToutToolStripMenuItem"
        Me.SélectionnerToutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SélectionnerToutToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.SélectionnerToutToolStripMenuItem.Text = "&Sélectionner tout"
        '
        'MettreEnSommeilToolStripMenuItem
        '
        Me.MettreEnSommeilToolStripMenuItem.Name = "MettreEnSommeilToolStripMenuItem"
        Me.MettreEnSommeilToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.MettreEnSommeilToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.MettreEnSommeilToolStripMenuItem.Text = "&Mettre en Sommeil La Sélection"
        '
        'RécativerLaSélectionToolStripMenuItem
        '
        Me.RécativerLaSélectionToolStripMenuItem.Name = "RécativerLaSélectionToolStripMenuItem"
        Me.RécativerLaSélectionToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.RécativerLaSélectionToolStripMenuItem.Text = "&Récativer La sélection"
        '
        'tabNotes
        '
        Me.tabNotes.Controls.Add(Me.tblyPnGlobal4)
        Me.tabNotes.Location = New System.Drawing.Point(4, 25)
        Me.tabNotes.Name = "tabNotes"
        Me.tabNotes.Size = New System.Drawing.Size(925, 480)
        Me.tabNotes.TabIndex = 2
        Me.tabNotes.Text = "Textes des Notes"
        Me.tabNotes.UseVisualStyleBackColor = True
        '
        'tblyPnGlobal4
        '
        Me.tblyPnGlobal4.ColumnCount = 2
        Me.tblyPnGlobal4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 440.0!))
        Me.tblyPnGlobal4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnGlobal4.Controls.Add(Me.tblyPnlTab4Gauche, 0, 0)
        Me.tblyPnGlobal4.Controls.Add(Me.tblyPnlTab4Droite, 1, 0)
        Me.tblyPnGlobal4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnGlobal4.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnGlobal4.Name = "tblyPnGlobal4"
        Me.tblyPnGlobal4.RowCount = 1
        Me.tblyPnGlobal4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnGlobal4.Size = New System.Drawing.Size(925, 480)
        Me.tblyPnGlobal4.TabIndex = 0
        '
        'tblyPnlTab4Gauche
        '
        Me.tblyPnlTab4Gauche.ColumnCount = 1
        Me.tblyPnlTab4Gauche.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab4Gauche.Controls.Add(Me.TableLayoutPanel6, 0, 0)
        Me.tblyPnlTab4Gauche.Controls.Add(Me.tblyPnlTextes4, 0, 1)
        Me.tblyPnlTab4Gauche.Controls.Add(Me.TabCntrlImages, 0, 3)
        Me.tblyPnlTab4Gauche.Controls.Add(Me.Label21, 0, 2)
        Me.tblyPnlTab4Gauche.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab4Gauche.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlTab4Gauche.Name = "tblyPnlTab4Gauche"
        Me.tblyPnlTab4Gauche.RowCount = 4
        Me.tblyPnlTab4Gauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlTab4Gauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnlTab4Gauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tblyPnlTab4Gauche.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnlTab4Gauche.Size = New System.Drawing.Size(434, 474)
        Me.tblyPnlTab4Gauche.TabIndex = 0
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 4
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.txtiDNote4, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtTitreNote4, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label20, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label18, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(428, 29)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'txtiDNote4
        '
        Me.txtiDNote4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtiDNote4.Enabled = False
        Me.txtiDNote4.Location = New System.Drawing.Point(73, 3)
        Me.txtiDNote4.Name = "txtiDNote4"
        Me.txtiDNote4.Size = New System.Drawing.Size(54, 23)
        Me.txtiDNote4.TabIndex = 0
        '
        'txtTitreNote4
        '
        Me.txtTitreNote4.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtTitreNote4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTitreNote4.Location = New System.Drawing.Point(188, 3)
        Me.txtTitreNote4.Name = "txtTitreNote4"
        Me.txtTitreNote4.Size = New System.Drawing.Size(237, 23)
        Me.txtTitreNote4.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Maroon
        Me.Label20.Location = New System.Drawing.Point(133, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 29)
        Me.Label20.TabIndex = 44
        Me.Label20.Text = "Titre :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Maroon
        Me.Label18.Location = New System.Drawing.Point(3, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 29)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "iD Note :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tblyPnlTextes4
        '
        Me.tblyPnlTextes4.ColumnCount = 2
        Me.tblyPnlTextes4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnlTextes4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnlTextes4.Controls.Add(Me.Label19, 1, 0)
        Me.tblyPnlTextes4.Controls.Add(Me.Label17, 0, 0)
        Me.tblyPnlTextes4.Controls.Add(Me.txtTexteNote4Before, 0, 1)
        Me.tblyPnlTextes4.Controls.Add(Me.txtTexteNote4After, 1, 1)
        Me.tblyPnlTextes4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTextes4.Location = New System.Drawing.Point(3, 38)
        Me.tblyPnlTextes4.Name = "tblyPnlTextes4"
        Me.tblyPnlTextes4.RowCount = 2
        Me.tblyPnlTextes4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlTextes4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTextes4.Size = New System.Drawing.Size(428, 201)
        Me.tblyPnlTextes4.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Maroon
        Me.Label19.Location = New System.Drawing.Point(217, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(208, 35)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = "Texte après le Tableau :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Maroon
        Me.Label17.Location = New System.Drawing.Point(3, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(208, 35)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "Texte avant le Tableau :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTexteNote4Before
        '
        Me.txtTexteNote4Before.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtTexteNote4Before.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTexteNote4Before.Location = New System.Drawing.Point(3, 38)
        Me.txtTexteNote4Before.Multiline = True
        Me.txtTexteNote4Before.Name = "txtTexteNote4Before"
        Me.txtTexteNote4Before.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTexteNote4Before.Size = New System.Drawing.Size(208, 160)
        Me.txtTexteNote4Before.TabIndex = 0
        '
        'txtTexteNote4After
        '
        Me.txtTexteNote4After.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtTexteNote4After.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTexteNote4After.Location = New System.Drawing.Point(217, 38)
        Me.txtTexteNote4After.Multiline = True
        Me.txtTexteNote4After.Name = "txtTexteNote4After"
        Me.txtTexteNote4After.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTexteNote4After.Size = New System.Drawing.Size(208, 160)
        Me.txtTexteNote4After.TabIndex = 1
        '
        'TabCntrlImages
        '
        Me.TabCntrlImages.Controls.Add(Me.TabPage1)
        Me.TabCntrlImages.Controls.Add(Me.TabPage2)
        Me.TabCntrlImages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCntrlImages.Location = New System.Drawing.Point(3, 270)
        Me.TabCntrlImages.Name = "TabCntrlImages"
        Me.TabCntrlImages.SelectedIndex = 0
        Me.TabCntrlImages.Size = New System.Drawing.Size(428, 201)
        Me.TabCntrlImages.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.tblyPnlTab4Image1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(420, 172)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1ère illustration"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'tblyPnlTab4Image1
        '
        Me.tblyPnlTab4Image1.ColumnCount = 1
        Me.tblyPnlTab4Image1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab4Image1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlTab4Image1.Controls.Add(Me.tblyPnlTab4Image1Boutons, 0, 1)
        Me.tblyPnlTab4Image1.Controls.Add(Me.picIMG1Notes4, 0, 0)
        Me.tblyPnlTab4Image1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab4Image1.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlTab4Image1.Name = "tblyPnlTab4Image1"
        Me.tblyPnlTab4Image1.RowCount = 2
        Me.tblyPnlTab4Image1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab4Image1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.tblyPnlTab4Image1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlTab4Image1.Size = New System.Drawing.Size(414, 166)
        Me.tblyPnlTab4Image1.TabIndex = 0
        '
        'tblyPnlTab4Image1Boutons
        '
        Me.tblyPnlTab4Image1Boutons.ColumnCount = 3
        Me.tblyPnlTab4Image1Boutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab4Image1Boutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.tblyPnlTab4Image1Boutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.tblyPnlTab4Image1Boutons.Controls.Add(Me.btnIMG1Notes4, 2, 0)
        Me.tblyPnlTab4Image1Boutons.Controls.Add(Me.txtLegendIMG1Tab4, 0, 0)
        Me.tblyPnlTab4Image1Boutons.Controls.Add(Me.chkIgnorerIMG1Tab4, 0, 1)
        Me.tblyPnlTab4Image1Boutons.Controls.Add(Me.btnIMG1Notes4Vider, 1, 0)
        Me.tblyPnlTab4Image1Boutons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab4Image1Boutons.Location = New System.Drawing.Point(3, 106)
        Me.tblyPnlTab4Image1Boutons.Name = "tblyPnlTab4Image1Boutons"
        Me.tblyPnlTab4Image1Boutons.RowCount = 2
        Me.tblyPnlTab4Image1Boutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblyPnlTab4Image1Boutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblyPnlTab4Image1Boutons.Size = New System.Drawing.Size(408, 57)
        Me.tblyPnlTab4Image1Boutons.TabIndex = 46
        '
        'btnIMG1Notes4
        '
        Me.btnIMG1Notes4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIMG1Notes4.Location = New System.Drawing.Point(319, 3)
        Me.btnIMG1Notes4.Name = "btnIMG1Notes4"
        Me.tblyPnlTab4Image1Boutons.SetRowSpan(Me.btnIMG1Notes4, 2)
        Me.btnIMG1Notes4.Size = New System.Drawing.Size(86, 54)
        Me.btnIMG1Notes4.TabIndex = 0
        Me.btnIMG1Notes4.Text = "&Joindre illustration"
        Me.ToolTip1.SetToolTip(Me.btnIMG1Notes4, "Cliquez pour joindre une image : Tableau, Graphique, Photo, ...")
        Me.btnIMG1Notes4.UseVisualStyleBackColor = True
        '
        'txtLegendIMG1Tab4
        '
        Me.txtLegendIMG1Tab4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLegendIMG1Tab4.Location = New System.Drawing.Point(3, 3)
        Me.txtLegendIMG1Tab4.Name = "txtLegendIMG1Tab4"
        Me.txtLegendIMG1Tab4.Size = New System.Drawing.Size(264, 23)
        Me.txtLegendIMG1Tab4.TabIndex = 1
        '
        'chkIgnorerIMG1Tab4
        '
        Me.chkIgnorerIMG1Tab4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkIgnorerIMG1Tab4.Location = New System.Drawing.Point(3, 33)
        Me.chkIgnorerIMG1Tab4.Name = "chkIgnorerIMG1Tab4"
        Me.chkIgnorerIMG1Tab4.Size = New System.Drawing.Size(264, 24)
        Me.chkIgnorerIMG1Tab4.TabIndex = 2
        Me.chkIgnorerIMG1Tab4.Text = "Ne pas afficher l'image"
        Me.chkIgnorerIMG1Tab4.UseVisualStyleBackColor = True
        '
        'btnIMG1Notes4Vider
        '
        Me.btnIMG1Notes4Vider.BackgroundImage = CType(resources.GetObject("btnIMG1Notes4Vider.BackgroundImage"), System.Drawing.Image)
        Me.btnIMG1Notes4Vider.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnIMG1Notes4Vider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIMG1Notes4Vider.Location = New System.Drawing.Point(273, 3)
        Me.btnIMG1Notes4Vider.Name = "btnIMG1Notes4Vider"
        Me.tblyPnlTab4Image1Boutons.SetRowSpan(Me.btnIMG1Notes4Vider, 2)
        Me.btnIMG1Notes4Vider.Size = New System.Drawing.Size(40, 54)
        Me.btnIMG1Notes4Vider.TabIndex = 3
        Me.btnIMG1Notes4Vider.UseVisualStyleBackColor = True
        '
        'picIMG1Notes4
        '
        Me.picIMG1Notes4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picIMG1Notes4.ContextMenuStrip = Me.cntxtMnuImages
        Me.picIMG1Notes4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picIMG1Notes4.Location = New System.Drawing.Point(3, 3)
        Me.picIMG1Notes4.Name = "picIMG1Notes4"
        Me.picIMG1Notes4.Size = New System.Drawing.Size(408, 97)
        Me.picIMG1Notes4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIMG1Notes4.TabIndex = 47
        Me.picIMG1Notes4.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.tblyPnlTab4Image2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(420, 172)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2ème illustration"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'tblyPnlTab4Image2
        '
        Me.tblyPnlTab4Image2.ColumnCount = 1
        Me.tblyPnlTab4Image2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab4Image2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlTab4Image2.Controls.Add(Me.tblyPnlTab4Image2Boutons, 0, 1)
        Me.tblyPnlTab4Image2.Controls.Add(Me.picIMG2Notes4, 0, 0)
        Me.tblyPnlTab4Image2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab4Image2.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlTab4Image2.Name = "tblyPnlTab4Image2"
        Me.tblyPnlTab4Image2.RowCount = 2
        Me.tblyPnlTab4Image2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab4Image2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.tblyPnlTab4Image2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlTab4Image2.Size = New System.Drawing.Size(414, 166)
        Me.tblyPnlTab4Image2.TabIndex = 1
        '
        'tblyPnlTab4Image2Boutons
        '
        Me.tblyPnlTab4Image2Boutons.ColumnCount = 3
        Me.tblyPnlTab4Image2Boutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab4Image2Boutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.tblyPnlTab4Image2Boutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.tblyPnlTab4Image2Boutons.Controls.Add(Me.btnIMG2Notes4, 2, 0)
        Me.tblyPnlTab4Image2Boutons.Controls.Add(Me.txtLegendIMG2Tab4, 0, 0)
        Me.tblyPnlTab4Image2Boutons.Controls.Add(Me.chkIgnorerIMG2Tab4, 0, 1)
        Me.tblyPnlTab4Image2Boutons.Controls.Add(Me.btnIMG2Notes4Vider, 1, 0)
        Me.tblyPnlTab4Image2Boutons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab4Image2Boutons.Location = New System.Drawing.Point(3, 106)
        Me.tblyPnlTab4Image2Boutons.Name = "tblyPnlTab4Image2Boutons"
        Me.tblyPnlTab4Image2Boutons.RowCount = 2
        Me.tblyPnlTab4Image2Boutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblyPnlTab4Image2Boutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblyPnlTab4Image2Boutons.Size = New System.Drawing.Size(408, 57)
        Me.tblyPnlTab4Image2Boutons.TabIndex = 46
        '
        'btnIMG2Notes4
        '
        Me.btnIMG2Notes4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIMG2Notes4.Location = New System.Drawing.Point(319, 3)
        Me.btnIMG2Notes4.Name = "btnIMG2Notes4"
        Me.tblyPnlTab4Image2Boutons.SetRowSpan(Me.btnIMG2Notes4, 2)
        Me.btnIMG2Notes4.Size = New System.Drawing.Size(86, 54)
        Me.btnIMG2Notes4.TabIndex = 38
        Me.btnIMG2Notes4.Text = "&Joindre illustration"
        Me.btnIMG2Notes4.UseVisualStyleBackColor = True
        '
        'txtLegendIMG2Tab4
        '
        Me.txtLegendIMG2Tab4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLegendIMG2Tab4.Location = New System.Drawing.Point(3, 3)
        Me.txtLegendIMG2Tab4.Name = "txtLegendIMG2Tab4"
        Me.txtLegendIMG2Tab4.Size = New System.Drawing.Size(264, 23)
        Me.txtLegendIMG2Tab4.TabIndex = 37
        '
        'chkIgnorerIMG2Tab4
        '
        Me.chkIgnorerIMG2Tab4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkIgnorerIMG2Tab4.Location = New System.Drawing.Point(3, 33)
        Me.chkIgnorerIMG2Tab4.Name = "chkIgnorerIMG2Tab4"
        Me.chkIgnorerIMG2Tab4.Size = New System.Drawing.Size(264, 24)
        Me.chkIgnorerIMG2Tab4.TabIndex = 36
        Me.chkIgnorerIMG2Tab4.Text = "Ne pas afficher l'image"
        Me.chkIgnorerIMG2Tab4.UseVisualStyleBackColor = True
        '
        'btnIMG2Notes4Vider
        '
        Me.btnIMG2Notes4Vider.BackgroundImage = CType(resources.GetObject("btnIMG2Notes4Vider.BackgroundImage"), System.Drawing.Image)
        Me.btnIMG2Notes4Vider.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnIMG2Notes4Vider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIMG2Notes4Vider.Location = New System.Drawing.Point(273, 3)
        Me.btnIMG2Notes4Vider.Name = "btnIMG2Notes4Vider"
        Me.tblyPnlTab4Image2Boutons.SetRowSpan(Me.btnIMG2Notes4Vider, 2)
        Me.btnIMG2Notes4Vider.Size = New System.Drawing.Size(40, 54)
        Me.btnIMG2Notes4Vider.TabIndex = 40
        Me.btnIMG2Notes4Vider.UseVisualStyleBackColor = True
        '
        'picIMG2Notes4
        '
        Me.picIMG2Notes4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picIMG2Notes4.ContextMenuStrip = Me.cntxtMnuImages
        Me.picIMG2Notes4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picIMG2Notes4.Location = New System.Drawing.Point(3, 3)
        Me.picIMG2Notes4.Name = "picIMG2Notes4"
        Me.picIMG2Notes4.Size = New System.Drawing.Size(408, 97)
        Me.picIMG2Notes4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIMG2Notes4.TabIndex = 47
        Me.picIMG2Notes4.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Maroon
        Me.Label21.Location = New System.Drawing.Point(3, 242)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(428, 25)
        Me.Label21.TabIndex = 39
        Me.Label21.Text = "Images d'illustration de la présentation :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tblyPnlTab4Droite
        '
        Me.tblyPnlTab4Droite.ColumnCount = 1
        Me.tblyPnlTab4Droite.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab4Droite.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlTab4Droite.Controls.Add(Me.tblyPnlTab4DroiteBoutons, 0, 1)
        Me.tblyPnlTab4Droite.Controls.Add(Me.dtgvNotes, 0, 0)
        Me.tblyPnlTab4Droite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab4Droite.Location = New System.Drawing.Point(443, 3)
        Me.tblyPnlTab4Droite.Name = "tblyPnlTab4Droite"
        Me.tblyPnlTab4Droite.RowCount = 2
        Me.tblyPnlTab4Droite.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab4Droite.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlTab4Droite.Size = New System.Drawing.Size(479, 474)
        Me.tblyPnlTab4Droite.TabIndex = 1
        '
        'tblyPnlTab4DroiteBoutons
        '
        Me.tblyPnlTab4DroiteBoutons.ColumnCount = 3
        Me.tblyPnlTab4DroiteBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlTab4DroiteBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlTab4DroiteBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab4DroiteBoutons.Controls.Add(Me.btnEnregistrerNotes4, 0, 0)
        Me.tblyPnlTab4DroiteBoutons.Controls.Add(Me.btnProposerNotes4, 1, 0)
        Me.tblyPnlTab4DroiteBoutons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlTab4DroiteBoutons.Location = New System.Drawing.Point(3, 417)
        Me.tblyPnlTab4DroiteBoutons.Name = "tblyPnlTab4DroiteBoutons"
        Me.tblyPnlTab4DroiteBoutons.RowCount = 1
        Me.tblyPnlTab4DroiteBoutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlTab4DroiteBoutons.Size = New System.Drawing.Size(473, 54)
        Me.tblyPnlTab4DroiteBoutons.TabIndex = 0
        '
        'btnEnregistrerNotes4
        '
        Me.btnEnregistrerNotes4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEnregistrerNotes4.Location = New System.Drawing.Point(3, 3)
        Me.btnEnregistrerNotes4.Name = "btnEnregistrerNotes4"
        Me.btnEnregistrerNotes4.Size = New System.Drawing.Size(114, 48)
        Me.btnEnregistrerNotes4.TabIndex = 0
        Me.btnEnregistrerNotes4.Text = "&Enregistrer"
        Me.btnEnregistrerNotes4.UseVisualStyleBackColor = True
        '
        'btnProposerNotes4
        '
        Me.tblyPnlTab4DroiteBoutons.SetColumnSpan(Me.btnProposerNotes4, 2)
        Me.btnProposerNotes4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnProposerNotes4.Location = New System.Drawing.Point(123, 3)
        Me.btnProposerNotes4.Name = "btnProposerNotes4"
        Me.btnProposerNotes4.Size = New System.Drawing.Size(347, 48)
        Me.btnProposerNotes4.TabIndex = 1
        Me.btnProposerNotes4.Text = "Valeurs par défaut des notes"
        Me.btnProposerNotes4.UseVisualStyleBackColor = True
        '
        'dtgvNotes
        '
        Me.dtgvNotes.AllowUserToAddRows = False
        Me.dtgvNotes.AllowUserToDeleteRows = False
        Me.dtgvNotes.BackgroundColor = System.Drawing.Color.White
        Me.dtgvNotes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvNotes.Location = New System.Drawing.Point(3, 3)
        Me.dtgvNotes.Name = "dtgvNotes"
        Me.dtgvNotes.ReadOnly = True
        Me.dtgvNotes.Size = New System.Drawing.Size(473, 408)
        Me.dtgvNotes.TabIndex = 22
        Me.dtgvNotes.TabStop = False
        '
        'tabPréférences
        '
        Me.tabPréférences.Controls.Add(Me.TableLayoutPanel14)
        Me.tabPréférences.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tabPréférences.Location = New System.Drawing.Point(4, 25)
        Me.tabPréférences.Name = "tabPréférences"
        Me.tabPréférences.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPréférences.Size = New System.Drawing.Size(925, 480)
        Me.tabPréférences.TabIndex = 4
        Me.tabPréférences.Text = "Préférences (new)"
        Me.tabPréférences.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 1
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.TableLayoutPanel15, 0, 3)
        Me.TableLayoutPanel14.Controls.Add(Me.chkMasquerN_1, 0, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.chkMasquerColonneVariation, 0, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.btnEnregistrerPréférences, 0, 8)
        Me.TableLayoutPanel14.Controls.Add(Me.TableLayoutPanel12, 0, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.Label29, 0, 0)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Left
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 9
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(453, 474)
        Me.TableLayoutPanel14.TabIndex = 30
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.ColumnCount = 2
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.cmbNatureEF, 1, 0)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(3, 126)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 1
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(447, 29)
        Me.TableLayoutPanel15.TabIndex = 31
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Maroon
        Me.Label23.Location = New System.Drawing.Point(3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(164, 29)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "Nature des états Finan :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbNatureEF
        '
        Me.cmbNatureEF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbNatureEF.FormattingEnabled = True
        Me.cmbNatureEF.Items.AddRange(New Object() {"", "Définitifs", "Provisoires", "Prévisionnels", "Annuels", "Semestriels", "Trimestriels", "Bimensuels", "Périodiques", "Mensuels"})
        Me.cmbNatureEF.Location = New System.Drawing.Point(173, 3)
        Me.cmbNatureEF.Name = "cmbNatureEF"
        Me.cmbNatureEF.Size = New System.Drawing.Size(271, 24)
        Me.cmbNatureEF.TabIndex = 0
        '
        'chkMasquerN_1
        '
        Me.chkMasquerN_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMasquerN_1.Location = New System.Drawing.Point(3, 91)
        Me.chkMasquerN_1.Name = "chkMasquerN_1"
        Me.chkMasquerN_1.Size = New System.Drawing.Size(447, 29)
        Me.chkMasquerN_1.TabIndex = 30
        Me.chkMasquerN_1.Text = "Masquer la colonne de l'année N-1 (des notes)"
        Me.chkMasquerN_1.UseVisualStyleBackColor = True
        '
        'chkMasquerColonneVariation
        '
        Me.chkMasquerColonneVariation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMasquerColonneVariation.Location = New System.Drawing.Point(3, 56)
        Me.chkMasquerColonneVariation.Name = "chkMasquerColonneVariation"
        Me.chkMasquerColonneVariation.Size = New System.Drawing.Size(447, 29)
        Me.chkMasquerColonneVariation.TabIndex = 29
        Me.chkMasquerColonneVariation.Text = "Masquer la colonne de Variation (des notes)"
        Me.chkMasquerColonneVariation.UseVisualStyleBackColor = True
        '
        'btnEnregistrerPréférences
        '
        Me.btnEnregistrerPréférences.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEnregistrerPréférences.Location = New System.Drawing.Point(3, 417)
        Me.btnEnregistrerPréférences.Name = "btnEnregistrerPréférences"
        Me.btnEnregistrerPréférences.Size = New System.Drawing.Size(447, 54)
        Me.btnEnregistrerPréférences.TabIndex = 14
        Me.btnEnregistrerPréférences.Text = "&Enregistrer"
        Me.btnEnregistrerPréférences.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 2
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.Label22, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.cmbNombreDécimales, 1, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(3, 21)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(447, 29)
        Me.TableLayoutPanel12.TabIndex = 28
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Maroon
        Me.Label22.Location = New System.Drawing.Point(3, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(164, 29)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "Nombre de Décimales :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbNombreDécimales
        '
        Me.cmbNombreDécimales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbNombreDécimales.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNombreDécimales.FormattingEnabled = True
        Me.cmbNombreDécimales.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cmbNombreDécimales.Location = New System.Drawing.Point(173, 3)
        Me.cmbNombreDécimales.Name = "cmbNombreDécimales"
        Me.cmbNombreDécimales.Size = New System.Drawing.Size(271, 24)
        Me.cmbNombreDécimales.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Navy
        Me.Label29.Location = New System.Drawing.Point(3, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(447, 18)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "5. Autres préférences"
        '
        'tblyPnlGlobal
        '
        Me.tblyPnlGlobal.ColumnCount = 1
        Me.tblyPnlGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlLigneDéclaration, 0, 0)
        Me.tblyPnlGlobal.Controls.Add(Me.tab, 0, 1)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlBoutonApercu, 0, 2)
        Me.tblyPnlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGlobal.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnlGlobal.Name = "tblyPnlGlobal"
        Me.tblyPnlGlobal.RowCount = 3
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlGlobal.Size = New System.Drawing.Size(939, 611)
        Me.tblyPnlGlobal.TabIndex = 0
        '
        'tblyPnlLigneDéclaration
        '
        Me.tblyPnlLigneDéclaration.ColumnCount = 12
        Me.tblyPnlLigneDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblyPnlLigneDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlLigneDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblyPnlLigneDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblyPnlLigneDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlLigneDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblyPnlLigneDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlLigneDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlLigneDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlLigneDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnlLigneDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlLigneDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnlLigneDéclaration.Controls.Add(Me.picDeclarationGood, 3, 0)
        Me.tblyPnlLigneDéclaration.Controls.Add(Me.lblDéclaration, 0, 0)
        Me.tblyPnlLigneDéclaration.Controls.Add(Me.picDeclarationError, 2, 0)
        Me.tblyPnlLigneDéclaration.Controls.Add(Me.txtNumDéclar, 5, 0)
        Me.tblyPnlLigneDéclaration.Controls.Add(Me.btnRechercheDéclar, 7, 0)
        Me.tblyPnlLigneDéclaration.Controls.Add(Me.cmbTypeDépôt, 9, 0)
        Me.tblyPnlLigneDéclaration.Controls.Add(Me.cmbNatureDépôt, 11, 0)
        Me.tblyPnlLigneDéclaration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlLigneDéclaration.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlLigneDéclaration.Name = "tblyPnlLigneDéclaration"
        Me.tblyPnlLigneDéclaration.RowCount = 1
        Me.tblyPnlLigneDéclaration.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneDéclaration.Size = New System.Drawing.Size(933, 30)
        Me.tblyPnlLigneDéclaration.TabIndex = 0
        '
        'picDeclarationGood
        '
        Me.picDeclarationGood.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picDeclarationGood.Image = CType(resources.GetObject("picDeclarationGood.Image"), System.Drawing.Image)
        Me.picDeclarationGood.Location = New System.Drawing.Point(142, 3)
        Me.picDeclarationGood.Name = "picDeclarationGood"
        Me.picDeclarationGood.Size = New System.Drawing.Size(24, 24)
        Me.picDeclarationGood.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDeclarationGood.TabIndex = 58
        Me.picDeclarationGood.TabStop = False
        Me.picDeclarationGood.Visible = False
        '
        'lblDéclaration
        '
        Me.lblDéclaration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDéclaration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblDéclaration.ForeColor = System.Drawing.Color.Blue
        Me.lblDéclaration.Location = New System.Drawing.Point(2, 0)
        Me.lblDéclaration.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDéclaration.Name = "lblDéclaration"
        Me.lblDéclaration.Size = New System.Drawing.Size(100, 30)
        Me.lblDéclaration.TabIndex = 47
        Me.lblDéclaration.Text = "Déclaration :"
        Me.lblDéclaration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picDeclarationError
        '
        Me.picDeclarationError.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picDeclarationError.Image = CType(resources.GetObject("picDeclarationError.Image"), System.Drawing.Image)
        Me.picDeclarationError.Location = New System.Drawing.Point(112, 3)
        Me.picDeclarationError.Name = "picDeclarationError"
        Me.picDeclarationError.Size = New System.Drawing.Size(24, 24)
        Me.picDeclarationError.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDeclarationError.TabIndex = 48
        Me.picDeclarationError.TabStop = False
        '
        'txtNumDéclar
        '
        Me.txtNumDéclar.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNumDéclar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNumDéclar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDéclar.Location = New System.Drawing.Point(176, 3)
        Me.txtNumDéclar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtNumDéclar.MaxLength = 12
        Me.txtNumDéclar.Name = "txtNumDéclar"
        Me.txtNumDéclar.Size = New System.Drawing.Size(150, 26)
        Me.txtNumDéclar.TabIndex = 0
        Me.txtNumDéclar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRechercheDéclar
        '
        Me.btnRechercheDéclar.BackColor = System.Drawing.SystemColors.Control
        Me.btnRechercheDéclar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRechercheDéclar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.btnRechercheDéclar.ForeColor = System.Drawing.Color.Blue
        Me.btnRechercheDéclar.Location = New System.Drawing.Point(336, 3)
        Me.btnRechercheDéclar.Name = "btnRechercheDéclar"
        Me.btnRechercheDéclar.Size = New System.Drawing.Size(54, 24)
        Me.btnRechercheDéclar.TabIndex = 1
        Me.btnRechercheDéclar.Text = "..."
        Me.btnRechercheDéclar.UseVisualStyleBackColor = False
        '
        'cmbTypeDépôt
        '
        Me.cmbTypeDépôt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTypeDépôt.Enabled = False
        Me.cmbTypeDépôt.FormattingEnabled = True
        Me.cmbTypeDépôt.Items.AddRange(New Object() {"0 - Spontané", "1 - Rectification", "2 - Régularisation"})
        Me.cmbTypeDépôt.Location = New System.Drawing.Point(401, 3)
        Me.cmbTypeDépôt.Name = "cmbTypeDépôt"
        Me.cmbTypeDépôt.Size = New System.Drawing.Size(259, 21)
        Me.cmbTypeDépôt.TabIndex = 49
        Me.cmbTypeDépôt.TabStop = False
        '
        'cmbNatureDépôt
        '
        Me.cmbNatureDépôt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbNatureDépôt.Enabled = False
        Me.cmbNatureDépôt.FormattingEnabled = True
        Me.cmbNatureDépôt.Items.AddRange(New Object() {"D - Définitif", "P - Provisoire"})
        Me.cmbNatureDépôt.Location = New System.Drawing.Point(671, 3)
        Me.cmbNatureDépôt.Name = "cmbNatureDépôt"
        Me.cmbNatureDépôt.Size = New System.Drawing.Size(259, 21)
        Me.cmbNatureDépôt.TabIndex = 50
        Me.cmbNatureDépôt.TabStop = False
        '
        'tblyPnlBoutonApercu
        '
        Me.tblyPnlBoutonApercu.ColumnCount = 3
        Me.tblyPnlBoutonApercu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlBoutonApercu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlBoutonApercu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlBoutonApercu.Controls.Add(Me.btnEnregistrerCommeModèle, 0, 0)
        Me.tblyPnlBoutonApercu.Controls.Add(Me.lblMessageAuxUsers, 0, 0)
        Me.tblyPnlBoutonApercu.Controls.Add(Me.btnApercuEF, 2, 0)
        Me.tblyPnlBoutonApercu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlBoutonApercu.Location = New System.Drawing.Point(3, 554)
        Me.tblyPnlBoutonApercu.Name = "tblyPnlBoutonApercu"
        Me.tblyPnlBoutonApercu.RowCount = 1
        Me.tblyPnlBoutonApercu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlBoutonApercu.Size = New System.Drawing.Size(933, 54)
        Me.tblyPnlBoutonApercu.TabIndex = 2
        '
        'btnEnregistrerCommeModèle
        '
        Me.btnEnregistrerCommeModèle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEnregistrerCommeModèle.Enabled = False
        Me.btnEnregistrerCommeModèle.Location = New System.Drawing.Point(696, 3)
        Me.btnEnregistrerCommeModèle.Name = "btnEnregistrerCommeModèle"
        Me.btnEnregistrerCommeModèle.Size = New System.Drawing.Size(114, 48)
        Me.btnEnregistrerCommeModèle.TabIndex = 1
        Me.btnEnregistrerCommeModèle.Text = "Enregistrer Comme Modèle"
        Me.ToolTip1.SetToolTip(Me.btnEnregistrerCommeModèle, "Pour utiliser vos actuelles saisies de textes ultérieurement, cliquez ici et enre" & _
                "gistrez comme modèle.")
        Me.btnEnregistrerCommeModèle.UseVisualStyleBackColor = True
        '
        'lblMessageAuxUsers
        '
        Me.lblMessageAuxUsers.AutoSize = True
        Me.lblMessageAuxUsers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMessageAuxUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMessageAuxUsers.Font = New System.Drawing.Font("Book Antiqua", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessageAuxUsers.ForeColor = System.Drawing.Color.Maroon
        Me.lblMessageAuxUsers.Location = New System.Drawing.Point(3, 0)
        Me.lblMessageAuxUsers.Name = "lblMessageAuxUsers"
        Me.lblMessageAuxUsers.Size = New System.Drawing.Size(687, 54)
        Me.lblMessageAuxUsers.TabIndex = 2
        Me.lblMessageAuxUsers.Text = resources.GetString("lblMessageAuxUsers.Text")
        '
        'btnApercuEF
        '
        Me.btnApercuEF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnApercuEF.Enabled = False
        Me.btnApercuEF.Location = New System.Drawing.Point(816, 3)
        Me.btnApercuEF.Name = "btnApercuEF"
        Me.btnApercuEF.Size = New System.Drawing.Size(114, 48)
        Me.btnApercuEF.TabIndex = 0
        Me.btnApercuEF.Text = "Aperçu Etats Financiers"
        Me.ToolTip1.SetToolTip(Me.btnApercuEF, "Cliquez pour voir vos ététs financiers à ce stade de la saisie.")
        Me.btnApercuEF.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Maroon
        Me.Label15.Location = New System.Drawing.Point(3, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 100)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "iD Note :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox3
        '
        Me.CheckBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox3.Location = New System.Drawing.Point(203, 3)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(1, 94)
        Me.CheckBox3.TabIndex = 43
        Me.CheckBox3.Text = "Mise en &Sommeil"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox2, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(414, 166)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox2.Location = New System.Drawing.Point(3, 149)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(408, 14)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 47
        Me.PictureBox2.TabStop = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Button5, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Button6, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CheckBox2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox2, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 86)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(408, 57)
        Me.TableLayoutPanel4.TabIndex = 46
        '
        'Button5
        '
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.Location = New System.Drawing.Point(319, 3)
        Me.Button5.Name = "Button5"
        Me.TableLayoutPanel4.SetRowSpan(Me.Button5, 2)
        Me.Button5.Size = New System.Drawing.Size(86, 54)
        Me.Button5.TabIndex = 38
        Me.Button5.Text = "&Joindre illustration"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackgroundImage = CType(resources.GetObject("Button6.BackgroundImage"), System.Drawing.Image)
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button6.Location = New System.Drawing.Point(273, 3)
        Me.Button6.Name = "Button6"
        Me.TableLayoutPanel4.SetRowSpan(Me.Button6, 2)
        Me.Button6.Size = New System.Drawing.Size(40, 54)
        Me.Button6.TabIndex = 40
        Me.Button6.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox2.Location = New System.Drawing.Point(3, 33)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(264, 24)
        Me.CheckBox2.TabIndex = 36
        Me.CheckBox2.Text = "Ne pas afficher l'image"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.Location = New System.Drawing.Point(3, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(264, 20)
        Me.TextBox2.TabIndex = 37
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.PictureBox3, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel7, 0, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(414, 166)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.Location = New System.Drawing.Point(3, 149)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(408, 14)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 47
        Me.PictureBox3.TabStop = False
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 3
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.Button7, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Button8, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.CheckBox4, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox3, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 86)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(408, 57)
        Me.TableLayoutPanel7.TabIndex = 46
        '
        'Button7
        '
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button7.Location = New System.Drawing.Point(319, 3)
        Me.Button7.Name = "Button7"
        Me.TableLayoutPanel7.SetRowSpan(Me.Button7, 2)
        Me.Button7.Size = New System.Drawing.Size(86, 54)
        Me.Button7.TabIndex = 38
        Me.Button7.Text = "&Joindre illustration"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.BackgroundImage = CType(resources.GetObject("Button8.BackgroundImage"), System.Drawing.Image)
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button8.Location = New System.Drawing.Point(273, 3)
        Me.Button8.Name = "Button8"
        Me.TableLayoutPanel7.SetRowSpan(Me.Button8, 2)
        Me.Button8.Size = New System.Drawing.Size(40, 54)
        Me.Button8.TabIndex = 40
        Me.Button8.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox4.Location = New System.Drawing.Point(3, 33)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(264, 24)
        Me.CheckBox4.TabIndex = 36
        Me.CheckBox4.Text = "Ne pas afficher l'image"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.Location = New System.Drawing.Point(3, 3)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(264, 20)
        Me.TextBox3.TabIndex = 37
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.PictureBox4, 0, 1)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 2
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel10.TabIndex = 0
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox4.Location = New System.Drawing.Point(3, 23)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(194, 74)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 47
        Me.PictureBox4.TabStop = False
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 3
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.Button9, 2, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Button10, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.CheckBox5, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.TextBox4, 0, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(194, 57)
        Me.TableLayoutPanel11.TabIndex = 46
        '
        'Button9
        '
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button9.Location = New System.Drawing.Point(105, 3)
        Me.Button9.Name = "Button9"
        Me.TableLayoutPanel11.SetRowSpan(Me.Button9, 2)
        Me.Button9.Size = New System.Drawing.Size(86, 54)
        Me.Button9.TabIndex = 38
        Me.Button9.Text = "&Joindre illustration"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.BackgroundImage = CType(resources.GetObject("Button10.BackgroundImage"), System.Drawing.Image)
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button10.Location = New System.Drawing.Point(59, 3)
        Me.Button10.Name = "Button10"
        Me.TableLayoutPanel11.SetRowSpan(Me.Button10, 2)
        Me.Button10.Size = New System.Drawing.Size(40, 54)
        Me.Button10.TabIndex = 40
        Me.Button10.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox5.Location = New System.Drawing.Point(3, 33)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(50, 24)
        Me.CheckBox5.TabIndex = 36
        Me.CheckBox5.Text = "Ne pas afficher l'image"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox4.Location = New System.Drawing.Point(3, 3)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(50, 20)
        Me.TextBox4.TabIndex = 37
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipTitle = "Quanelor Etats Financiers"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel13.TabIndex = 0
        '
        'frmElaborationEF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 611)
        Me.Controls.Add(Me.tblyPnlGlobal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(955, 650)
        Me.Name = "frmElaborationEF"
        Me.Text = "Elaboration des Etats Financiers"
        Me.tab.ResumeLayout(False)
        Me.cntxtMnuGrilleNotes.ResumeLayout(False)
        Me.tabIC.ResumeLayout(False)
        Me.tblyPnliCGlobal.ResumeLayout(False)
        Me.tblyPnliCGauhe.ResumeLayout(False)
        Me.tblyPnliCGauhe.PerformLayout()
        Me.tblyPnliCCapital.ResumeLayout(False)
        Me.tblyPnliCCapital.PerformLayout()
        Me.tblyPnliCCréation.ResumeLayout(False)
        Me.tblyPnliCCréation.PerformLayout()
        Me.cntxtMnuTextes.ResumeLayout(False)
        Me.tblyPnliCTypeSociété.ResumeLayout(False)
        Me.tblyPnliCTypeSociété.PerformLayout()
        Me.tblyPnliCEffectif.ResumeLayout(False)
        Me.tblyPnliCEffectif.PerformLayout()
        Me.tblyPnliCActivité.ResumeLayout(False)
        Me.tblyPnliCActivité.PerformLayout()
        Me.tblyPnliCDroite.ResumeLayout(False)
        Me.tblyPnliCDroite.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.picIMG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntxtMnuImages.ResumeLayout(False)
        CType(Me.picIMG2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabReferentiel.ResumeLayout(False)
        Me.tblyPnlTabReference.ResumeLayout(False)
        Me.tblyPnlTabReferenceGauche.ResumeLayout(False)
        Me.tblyPnlTabReferenceGauche.PerformLayout()
        Me.tblyPnlTabReferenceFroite.ResumeLayout(False)
        Me.tblyPnlTabReferenceFroite.PerformLayout()
        Me.tabBases.ResumeLayout(False)
        Me.tblyPnlGlobal3.ResumeLayout(False)
        Me.tblyPnlTab3Gauche.ResumeLayout(False)
        Me.tblyPnlTab3Gauche.PerformLayout()
        Me.tblyPnlTab3DroiteLigne01.ResumeLayout(False)
        Me.tblyPnlTab3DroiteLigne01.PerformLayout()
        Me.tblyPnlTab3DroiteLigne02.ResumeLayout(False)
        Me.tblyPnlTab3DroiteLigne02.PerformLayout()
        Me.tblyPnlTab3DroiteLigne03.ResumeLayout(False)
        Me.tblyPnlTab3DroiteLigne03.PerformLayout()
        CType(Me.picPrincipeIMG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblyPnlTab3gaucheLigne06.ResumeLayout(False)
        Me.tblyPnlTab3gaucheLigne06.PerformLayout()
        Me.tblyPnlTab3droite.ResumeLayout(False)
        Me.tblyPnlTab3droiteLigneBoutons.ResumeLayout(False)
        CType(Me.dtgvListePrincipes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntxtMnuGrillePrincipes.ResumeLayout(False)
        Me.tabNotes.ResumeLayout(False)
        Me.tblyPnGlobal4.ResumeLayout(False)
        Me.tblyPnlTab4Gauche.ResumeLayout(False)
        Me.tblyPnlTab4Gauche.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.tblyPnlTextes4.ResumeLayout(False)
        Me.tblyPnlTextes4.PerformLayout()
        Me.TabCntrlImages.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.tblyPnlTab4Image1.ResumeLayout(False)
        Me.tblyPnlTab4Image1Boutons.ResumeLayout(False)
        Me.tblyPnlTab4Image1Boutons.PerformLayout()
        CType(Me.picIMG1Notes4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.tblyPnlTab4Image2.ResumeLayout(False)
        Me.tblyPnlTab4Image2Boutons.ResumeLayout(False)
        Me.tblyPnlTab4Image2Boutons.PerformLayout()
        CType(Me.picIMG2Notes4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblyPnlTab4Droite.ResumeLayout(False)
        Me.tblyPnlTab4DroiteBoutons.ResumeLayout(False)
        CType(Me.dtgvNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPréférences.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel15.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.tblyPnlGlobal.ResumeLayout(False)
        Me.tblyPnlLigneDéclaration.ResumeLayout(False)
        Me.tblyPnlLigneDéclaration.PerformLayout()
        CType(Me.picDeclarationGood, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDeclarationError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblyPnlBoutonApercu.ResumeLayout(False)
        Me.tblyPnlBoutonApercu.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
