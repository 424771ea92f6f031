<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLiasse
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLiasse))
        Me.dtgvDétailsLiasse = New System.Windows.Forms.DataGridView()
        Me.CntxtMnuGrille = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExaminerLeDétailBalanceDuMntantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnRechercheDéclar = New System.Windows.Forms.Button()
        Me.lblDéclaration = New System.Windows.Forms.Label()
        Me.txtNumDéclar = New System.Windows.Forms.TextBox()
        Me.cmbTypeDépôt = New System.Windows.Forms.ComboBox()
        Me.cmbNatureDépôt = New System.Windows.Forms.ComboBox()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.btnImporter = New System.Windows.Forms.Button()
        Me.btnApercu = New System.Windows.Forms.Button()
        Me.btnGénérer = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDupliquerLiasses = New System.Windows.Forms.Button()
        Me.btnAuditerDécompte = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.picDeclarationGood = New System.Windows.Forms.PictureBox()
        Me.picDeclarationError = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Tooltip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.dtgvDétailsLiasse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CntxtMnuGrille.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.picDeclarationGood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDeclarationError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtgvDétailsLiasse
        '
        Me.dtgvDétailsLiasse.AllowUserToAddRows = False
        Me.dtgvDétailsLiasse.AllowUserToDeleteRows = False
        Me.dtgvDétailsLiasse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvDétailsLiasse.ContextMenuStrip = Me.CntxtMnuGrille
        Me.dtgvDétailsLiasse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvDétailsLiasse.Location = New System.Drawing.Point(3, 99)
        Me.dtgvDétailsLiasse.Name = "dtgvDétailsLiasse"
        Me.dtgvDétailsLiasse.ReadOnly = True
        Me.dtgvDétailsLiasse.Size = New System.Drawing.Size(829, 363)
        Me.dtgvDétailsLiasse.TabIndex = 21
        '
        'CntxtMnuGrille
        '
        Me.CntxtMnuGrille.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CntxtMnuGrille.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopierToolStripMenuItem, Me.ExaminerLeDétailBalanceDuMntantToolStripMenuItem})
        Me.CntxtMnuGrille.Name = "CntxtMnuGrille"
        Me.CntxtMnuGrille.Size = New System.Drawing.Size(336, 56)
        '
        'CopierToolStripMenuItem
        '
        Me.CopierToolStripMenuItem.Image = CType(resources.GetObject("CopierToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopierToolStripMenuItem.Name = "CopierToolStripMenuItem"
        Me.CopierToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopierToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.CopierToolStripMenuItem.Text = "Copier le tableau"
        '
        'ExaminerLeDétailBalanceDuMntantToolStripMenuItem
        '
        Me.ExaminerLeDétailBalanceDuMntantToolStripMenuItem.Name = "ExaminerLeDétailBalanceDuMntantToolStripMenuItem"
        Me.ExaminerLeDétailBalanceDuMntantToolStripMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.ExaminerLeDétailBalanceDuMntantToolStripMenuItem.Text = "E&xaminer le détail balance du Mntant"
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
        Me.btnRechercheDéclar.TabIndex = 46
        Me.btnRechercheDéclar.Text = "..."
        Me.Tooltip1.SetToolTip(Me.btnRechercheDéclar, "Commecez par choisir une déclaration.")
        Me.btnRechercheDéclar.UseVisualStyleBackColor = False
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
        Me.txtNumDéclar.TabIndex = 45
        Me.txtNumDéclar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbTypeDépôt
        '
        Me.cmbTypeDépôt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTypeDépôt.Enabled = False
        Me.cmbTypeDépôt.FormattingEnabled = True
        Me.cmbTypeDépôt.Items.AddRange(New Object() {"0 - Spontané", "1 - Rectification", "2 - Régularisation"})
        Me.cmbTypeDépôt.Location = New System.Drawing.Point(401, 3)
        Me.cmbTypeDépôt.Name = "cmbTypeDépôt"
        Me.cmbTypeDépôt.Size = New System.Drawing.Size(207, 24)
        Me.cmbTypeDépôt.TabIndex = 49
        '
        'cmbNatureDépôt
        '
        Me.cmbNatureDépôt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbNatureDépôt.Enabled = False
        Me.cmbNatureDépôt.FormattingEnabled = True
        Me.cmbNatureDépôt.Items.AddRange(New Object() {"D - Définitif", "P - Provisoire"})
        Me.cmbNatureDépôt.Location = New System.Drawing.Point(619, 3)
        Me.cmbNatureDépôt.Name = "cmbNatureDépôt"
        Me.cmbNatureDépôt.Size = New System.Drawing.Size(207, 24)
        Me.cmbNatureDépôt.TabIndex = 50
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Location = New System.Drawing.Point(54, 5)
        Me.btnAnnuler.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(112, 44)
        Me.btnAnnuler.TabIndex = 51
        Me.btnAnnuler.Text = "&Quitter"
        Me.Tooltip1.SetToolTip(Me.btnAnnuler, "Quitter cet Ecran.")
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnImporter
        '
        Me.btnImporter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImporter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnImporter.Enabled = False
        Me.btnImporter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnImporter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnImporter.Location = New System.Drawing.Point(179, 5)
        Me.btnImporter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnImporter.Name = "btnImporter"
        Me.btnImporter.Size = New System.Drawing.Size(112, 44)
        Me.btnImporter.TabIndex = 52
        Me.btnImporter.Text = "&Importer"
        Me.Tooltip1.SetToolTip(Me.btnImporter, "L'importation de votre liasse déjà saisie (ou à saisir sur Excel) remplacera les " & _
        "données ci-dessous dans le tableau.")
        Me.btnImporter.UseVisualStyleBackColor = True
        '
        'btnApercu
        '
        Me.btnApercu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApercu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnApercu.Enabled = False
        Me.btnApercu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnApercu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnApercu.Location = New System.Drawing.Point(304, 5)
        Me.btnApercu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnApercu.Name = "btnApercu"
        Me.btnApercu.Size = New System.Drawing.Size(112, 44)
        Me.btnApercu.TabIndex = 53
        Me.btnApercu.Text = "&Aperçu Liasse"
        Me.Tooltip1.SetToolTip(Me.btnApercu, "Cliquez ici pour lancer un aperçu imprimable de votre liasse.")
        Me.btnApercu.UseVisualStyleBackColor = True
        '
        'btnGénérer
        '
        Me.btnGénérer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGénérer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGénérer.Enabled = False
        Me.btnGénérer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnGénérer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGénérer.Location = New System.Drawing.Point(710, 5)
        Me.btnGénérer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnGénérer.Name = "btnGénérer"
        Me.btnGénérer.Size = New System.Drawing.Size(115, 44)
        Me.btnGénérer.TabIndex = 54
        Me.btnGénérer.Text = "&Générer Fichier XML"
        Me.Tooltip1.SetToolTip(Me.btnGénérer, "Cliquez pour générer votre fichier XML")
        Me.btnGénérer.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 12
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnDupliquerLiasses, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAuditerDécompte, 9, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAnnuler, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGénérer, 11, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnImporter, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnApercu, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnHelp, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 39)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(829, 54)
        Me.TableLayoutPanel1.TabIndex = 55
        '
        'btnDupliquerLiasses
        '
        Me.btnDupliquerLiasses.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDupliquerLiasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDupliquerLiasses.Enabled = False
        Me.btnDupliquerLiasses.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnDupliquerLiasses.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDupliquerLiasses.Location = New System.Drawing.Point(429, 5)
        Me.btnDupliquerLiasses.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDupliquerLiasses.Name = "btnDupliquerLiasses"
        Me.btnDupliquerLiasses.Size = New System.Drawing.Size(112, 44)
        Me.btnDupliquerLiasses.TabIndex = 57
        Me.btnDupliquerLiasses.Text = "&Dupliquer Liasses"
        Me.Tooltip1.SetToolTip(Me.btnDupliquerLiasses, "Cliquez ici pour importer une colonne d'une ancienne Liasse. Faites cette duplicat" & _
        "ion juste avant la génération des fichiers texte.")
        Me.btnDupliquerLiasses.UseVisualStyleBackColor = True
        '
        'btnAuditerDécompte
        '
        Me.btnAuditerDécompte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAuditerDécompte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAuditerDécompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnAuditerDécompte.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAuditerDécompte.Location = New System.Drawing.Point(554, 5)
        Me.btnAuditerDécompte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAuditerDécompte.Name = "btnAuditerDécompte"
        Me.btnAuditerDécompte.Size = New System.Drawing.Size(143, 44)
        Me.btnAuditerDécompte.TabIndex = 56
        Me.btnAuditerDécompte.Text = "&Auditer Décompte"
        Me.Tooltip1.SetToolTip(Me.btnAuditerDécompte, "Vu la complexité du décompte fiscal, nous avons ajouté ce bouton pour vous aider " & _
        "à vérifier ce décompte.")
        Me.btnAuditerDécompte.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.BackgroundImage = My.Resources.Resources._0_0__371_
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelp.Location = New System.Drawing.Point(3, 3)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(44, 48)
        Me.btnHelp.TabIndex = 55
        Me.Tooltip1.SetToolTip(Me.btnHelp, "Cliquez ici pour visulaiser une vidéo Youtube ")
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 12
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.picDeclarationGood, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblDéclaration, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.picDeclarationError, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNumDéclar, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRechercheDéclar, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbTypeDépôt, 9, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbNatureDépôt, 11, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(829, 30)
        Me.TableLayoutPanel2.TabIndex = 56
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
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.dtgvDétailsLiasse, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel1, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(835, 465)
        Me.TableLayoutPanel3.TabIndex = 57
        '
        'Tooltip1
        '
        Me.Tooltip1.ForeColor = System.Drawing.Color.Blue
        Me.Tooltip1.IsBalloon = True
        Me.Tooltip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Tooltip1.ToolTipTitle = "BrileVan"
        '
        'frmLiasse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(835, 465)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmLiasse"
        Me.Text = "Traitement Liasse"
        CType(Me.dtgvDétailsLiasse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CntxtMnuGrille.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.picDeclarationGood, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDeclarationError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtgvDétailsLiasse As System.Windows.Forms.DataGridView
    Friend WithEvents picDeclarationError As System.Windows.Forms.PictureBox
    Friend WithEvents btnRechercheDéclar As System.Windows.Forms.Button
    Friend WithEvents lblDéclaration As System.Windows.Forms.Label
    Friend WithEvents txtNumDéclar As System.Windows.Forms.TextBox
    Friend WithEvents cmbTypeDépôt As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNatureDépôt As System.Windows.Forms.ComboBox
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnImporter As System.Windows.Forms.Button
    Friend WithEvents btnApercu As System.Windows.Forms.Button
    Friend WithEvents btnGénérer As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents picDeclarationGood As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnAuditerDécompte As System.Windows.Forms.Button
    Friend WithEvents Tooltip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnDupliquerLiasses As System.Windows.Forms.Button
    Friend WithEvents CntxtMnuGrille As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExaminerLeDétailBalanceDuMntantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
