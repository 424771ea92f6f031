<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportBalances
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportBalances))
        Me.dtgvImportFromExcel = New System.Windows.Forms.DataGridView()
        Me.optErreursBloquantes = New System.Windows.Forms.RadioButton()
        Me.optHorsErreursBloquantes = New System.Windows.Forms.RadioButton()
        Me.optErreursNonBloquantes = New System.Windows.Forms.RadioButton()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.CopierLaSélectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.optToutes = New System.Windows.Forms.RadioButton()
        Me.cntxtSélectionnerTout = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnImporterDonnées = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkModèleQuanelor = New System.Windows.Forms.CheckBox()
        Me.btnColler = New System.Windows.Forms.Button()
        Me.btnAuditerLIgnes = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.CntxtMnuColler = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMnuVider = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMnuGrilleImport = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CntxtSupprimerSélection = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtColonne = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtNumCompte = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtIntitule = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtSoldeDebit = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtSoldeCredit = New System.Windows.Forms.ToolStripMenuItem()
        Me.NePasAffecterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.dtgvImportFromExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.CntxtMnuGrilleImport.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtgvImportFromExcel
        '
        Me.dtgvImportFromExcel.AllowUserToAddRows = False
        Me.dtgvImportFromExcel.AllowUserToDeleteRows = False
        Me.dtgvImportFromExcel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvImportFromExcel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvImportFromExcel.Location = New System.Drawing.Point(0, 0)
        Me.dtgvImportFromExcel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtgvImportFromExcel.Name = "dtgvImportFromExcel"
        Me.dtgvImportFromExcel.RowHeadersVisible = False
        Me.dtgvImportFromExcel.Size = New System.Drawing.Size(873, 323)
        Me.dtgvImportFromExcel.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.dtgvImportFromExcel, "Cliquez avec le bouton droit et affectez chaque colonne au type de données correpo" & _
        "ndant")
        '
        'optErreursBloquantes
        '
        Me.optErreursBloquantes.AutoSize = True
        Me.optErreursBloquantes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optErreursBloquantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optErreursBloquantes.ForeColor = System.Drawing.Color.Red
        Me.optErreursBloquantes.Location = New System.Drawing.Point(103, 16)
        Me.optErreursBloquantes.Name = "optErreursBloquantes"
        Me.optErreursBloquantes.Size = New System.Drawing.Size(140, 20)
        Me.optErreursBloquantes.TabIndex = 5
        Me.optErreursBloquantes.Text = "Erreurs &Bloquantes"
        Me.ToolTip1.SetToolTip(Me.optErreursBloquantes, "Afficher les erreurs bloquantes")
        Me.optErreursBloquantes.UseVisualStyleBackColor = True
        '
        'optHorsErreursBloquantes
        '
        Me.optHorsErreursBloquantes.AutoSize = True
        Me.optHorsErreursBloquantes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optHorsErreursBloquantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHorsErreursBloquantes.Location = New System.Drawing.Point(487, 16)
        Me.optHorsErreursBloquantes.Name = "optHorsErreursBloquantes"
        Me.optHorsErreursBloquantes.Size = New System.Drawing.Size(172, 20)
        Me.optHorsErreursBloquantes.TabIndex = 7
        Me.optHorsErreursBloquantes.Text = "&Hors Erreurs Bloquantes"
        Me.ToolTip1.SetToolTip(Me.optHorsErreursBloquantes, "Afficher toutes les lignes en dehors de celles comportant des erreurs bloquantes")
        Me.optHorsErreursBloquantes.UseVisualStyleBackColor = True
        '
        'optErreursNonBloquantes
        '
        Me.optErreursNonBloquantes.AutoSize = True
        Me.optErreursNonBloquantes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optErreursNonBloquantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optErreursNonBloquantes.ForeColor = System.Drawing.Color.Green
        Me.optErreursNonBloquantes.Location = New System.Drawing.Point(282, 16)
        Me.optErreursNonBloquantes.Name = "optErreursNonBloquantes"
        Me.optErreursNonBloquantes.Size = New System.Drawing.Size(168, 20)
        Me.optErreursNonBloquantes.TabIndex = 6
        Me.optErreursNonBloquantes.Text = "Erreurs &Non Bloquantes"
        Me.ToolTip1.SetToolTip(Me.optErreursNonBloquantes, "Afficher les erreurs non bloquantes et examiner le retraitement que nous vous pro" & _
        "posons")
        Me.optErreursNonBloquantes.UseVisualStyleBackColor = True
        '
        'btnExcel
        '
        Me.btnExcel.BackgroundImage = CType(resources.GetObject("btnExcel.BackgroundImage"), System.Drawing.Image)
        Me.btnExcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExcel.Image = CType(resources.GetObject("btnExcel.Image"), System.Drawing.Image)
        Me.btnExcel.Location = New System.Drawing.Point(237, 5)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(72, 49)
        Me.btnExcel.TabIndex = 88
        Me.ToolTip1.SetToolTip(Me.btnExcel, "Si vous avez besoin d'un modèle de fichier Excel, cliquez ici.")
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'CopierLaSélectionToolStripMenuItem
        '
        Me.CopierLaSélectionToolStripMenuItem.Name = "CopierLaSélectionToolStripMenuItem"
        Me.CopierLaSélectionToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopierLaSélectionToolStripMenuItem.Size = New System.Drawing.Size(299, 26)
        Me.CopierLaSélectionToolStripMenuItem.Text = "Co&pier la sélection"
        '
        'optToutes
        '
        Me.optToutes.AutoSize = True
        Me.optToutes.Checked = True
        Me.optToutes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optToutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optToutes.Location = New System.Drawing.Point(21, 16)
        Me.optToutes.Name = "optToutes"
        Me.optToutes.Size = New System.Drawing.Size(68, 20)
        Me.optToutes.TabIndex = 4
        Me.optToutes.TabStop = True
        Me.optToutes.Text = "&Toutes"
        Me.ToolTip1.SetToolTip(Me.optToutes, "Supprimer tous les filtres")
        Me.optToutes.UseVisualStyleBackColor = True
        '
        'cntxtSélectionnerTout
        '
        Me.cntxtSélectionnerTout.Name = "cntxtSélectionnerTout"
        Me.cntxtSélectionnerTout.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.cntxtSélectionnerTout.Size = New System.Drawing.Size(299, 26)
        Me.cntxtSélectionnerTout.Text = "Sélectionner &Tout"
        '
        'btnImporterDonnées
        '
        Me.btnImporterDonnées.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImporterDonnées.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnImporterDonnées.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImporterDonnées.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnImporterDonnées.Location = New System.Drawing.Point(757, 5)
        Me.btnImporterDonnées.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnImporterDonnées.Name = "btnImporterDonnées"
        Me.btnImporterDonnées.Size = New System.Drawing.Size(112, 49)
        Me.btnImporterDonnées.TabIndex = 2
        Me.btnImporterDonnées.Text = "&Importer les données"
        Me.ToolTip1.SetToolTip(Me.btnImporterDonnées, "Si vous n'avez aucune erreur bloquante, vous pouvez importer vos données en cliqua" & _
        "nt ici")
        Me.btnImporterDonnées.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipTitle = "BrileVan"
        '
        'chkModèleQuanelor
        '
        Me.chkModèleQuanelor.AutoSize = True
        Me.chkModèleQuanelor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkModèleQuanelor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkModèleQuanelor.Location = New System.Drawing.Point(722, 17)
        Me.chkModèleQuanelor.Name = "chkModèleQuanelor"
        Me.chkModèleQuanelor.Size = New System.Drawing.Size(142, 20)
        Me.chkModèleQuanelor.TabIndex = 9
        Me.chkModèleQuanelor.Text = "Modèle pré-installé"
        Me.ToolTip1.SetToolTip(Me.chkModèleQuanelor, "Cochez cette case si vous utilisez le même format Excel fourni en modèle (Bouton " & _
        "Excel ci-dessus)")
        Me.chkModèleQuanelor.UseVisualStyleBackColor = True
        '
        'btnColler
        '
        Me.btnColler.BackColor = System.Drawing.Color.DarkGreen
        Me.btnColler.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnColler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnColler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColler.ForeColor = System.Drawing.Color.White
        Me.btnColler.Location = New System.Drawing.Point(517, 5)
        Me.btnColler.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnColler.Name = "btnColler"
        Me.btnColler.Size = New System.Drawing.Size(112, 49)
        Me.btnColler.TabIndex = 0
        Me.btnColler.Text = "&Coller"
        Me.ToolTip1.SetToolTip(Me.btnColler, "Cliquez ici pour coller vos données, ou utiliser Ctrl + V")
        Me.btnColler.UseVisualStyleBackColor = False
        '
        'btnAuditerLIgnes
        '
        Me.btnAuditerLIgnes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAuditerLIgnes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAuditerLIgnes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAuditerLIgnes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAuditerLIgnes.Location = New System.Drawing.Point(637, 5)
        Me.btnAuditerLIgnes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAuditerLIgnes.Name = "btnAuditerLIgnes"
        Me.btnAuditerLIgnes.Size = New System.Drawing.Size(112, 49)
        Me.btnAuditerLIgnes.TabIndex = 1
        Me.btnAuditerLIgnes.Text = "&Auditer les données"
        Me.ToolTip1.SetToolTip(Me.btnAuditerLIgnes, "Cliquez ici pour auditer les données")
        Me.btnAuditerLIgnes.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnExcel, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnImporterDonnées, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ProgressBar1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnColler, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAuditerLIgnes, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAnnuler, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnHelp, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(873, 59)
        Me.TableLayoutPanel1.TabIndex = 87
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 3)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(227, 53)
        Me.ProgressBar1.TabIndex = 86
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Location = New System.Drawing.Point(397, 5)
        Me.btnAnnuler.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(112, 49)
        Me.btnAnnuler.TabIndex = 84
        Me.btnAnnuler.Text = "&Quitter"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.BackgroundImage = My.Resources.Resources._0_0__371_
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelp.Location = New System.Drawing.Point(316, 3)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(74, 53)
        Me.btnHelp.TabIndex = 89
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.TableLayoutPanel1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.dtgvImportFromExcel)
        Me.SplitContainer2.Size = New System.Drawing.Size(873, 386)
        Me.SplitContainer2.SplitterDistance = 59
        Me.SplitContainer2.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel1MinSize = 50
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkModèleQuanelor)
        Me.SplitContainer1.Panel2.Controls.Add(Me.optToutes)
        Me.SplitContainer1.Panel2.Controls.Add(Me.optErreursBloquantes)
        Me.SplitContainer1.Panel2.Controls.Add(Me.optHorsErreursBloquantes)
        Me.SplitContainer1.Panel2.Controls.Add(Me.optErreursNonBloquantes)
        Me.SplitContainer1.Size = New System.Drawing.Size(873, 439)
        Me.SplitContainer1.SplitterDistance = 386
        Me.SplitContainer1.TabIndex = 88
        '
        'CntxtMnuColler
        '
        Me.CntxtMnuColler.Name = "CntxtMnuColler"
        Me.CntxtMnuColler.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.CntxtMnuColler.Size = New System.Drawing.Size(299, 26)
        Me.CntxtMnuColler.Text = "&Coller"
        '
        'CntxtMnuVider
        '
        Me.CntxtMnuVider.Name = "CntxtMnuVider"
        Me.CntxtMnuVider.Size = New System.Drawing.Size(299, 26)
        Me.CntxtMnuVider.Text = "&Vider"
        '
        'CntxtMnuGrilleImport
        '
        Me.CntxtMnuGrilleImport.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CntxtMnuGrilleImport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtMnuColler, Me.CntxtMnuVider, Me.CntxtSupprimerSélection, Me.CntxtColonne, Me.cntxtSélectionnerTout, Me.CopierLaSélectionToolStripMenuItem})
        Me.CntxtMnuGrilleImport.Name = "CntxtMnuGrille"
        Me.CntxtMnuGrilleImport.Size = New System.Drawing.Size(300, 160)
        '
        'CntxtSupprimerSélection
        '
        Me.CntxtSupprimerSélection.Name = "CntxtSupprimerSélection"
        Me.CntxtSupprimerSélection.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.CntxtSupprimerSélection.Size = New System.Drawing.Size(299, 26)
        Me.CntxtSupprimerSélection.Text = "&Supprimer la sélection"
        '
        'CntxtColonne
        '
        Me.CntxtColonne.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtNumCompte, Me.CntxtIntitule, Me.CntxtSoldeDebit, Me.CntxtSoldeCredit, Me.NePasAffecterToolStripMenuItem})
        Me.CntxtColonne.Name = "CntxtColonne"
        Me.CntxtColonne.Size = New System.Drawing.Size(299, 26)
        Me.CntxtColonne.Text = "Correspond à la colonne :"
        '
        'CntxtNumCompte
        '
        Me.CntxtNumCompte.ForeColor = System.Drawing.Color.Blue
        Me.CntxtNumCompte.Name = "CntxtNumCompte"
        Me.CntxtNumCompte.Size = New System.Drawing.Size(202, 26)
        Me.CntxtNumCompte.Text = "&Num. Compte"
        '
        'CntxtIntitule
        '
        Me.CntxtIntitule.ForeColor = System.Drawing.Color.Blue
        Me.CntxtIntitule.Name = "CntxtIntitule"
        Me.CntxtIntitule.Size = New System.Drawing.Size(202, 26)
        Me.CntxtIntitule.Text = "&Intitulé"
        '
        'CntxtSoldeDebit
        '
        Me.CntxtSoldeDebit.ForeColor = System.Drawing.Color.Blue
        Me.CntxtSoldeDebit.Name = "CntxtSoldeDebit"
        Me.CntxtSoldeDebit.Size = New System.Drawing.Size(202, 26)
        Me.CntxtSoldeDebit.Text = "Soldes &Débiteurs"
        '
        'CntxtSoldeCredit
        '
        Me.CntxtSoldeCredit.ForeColor = System.Drawing.Color.Blue
        Me.CntxtSoldeCredit.Name = "CntxtSoldeCredit"
        Me.CntxtSoldeCredit.Size = New System.Drawing.Size(202, 26)
        Me.CntxtSoldeCredit.Text = "Soldes &Créditeurs"
        '
        'NePasAffecterToolStripMenuItem
        '
        Me.NePasAffecterToolStripMenuItem.Name = "NePasAffecterToolStripMenuItem"
        Me.NePasAffecterToolStripMenuItem.Size = New System.Drawing.Size(202, 26)
        Me.NePasAffecterToolStripMenuItem.Text = "Ne pas &Affecter"
        '
        'frmImportBalances
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(873, 439)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmImportBalances"
        Me.Text = "Import de données"
        CType(Me.dtgvImportFromExcel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.CntxtMnuGrilleImport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtgvImportFromExcel As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents optErreursBloquantes As System.Windows.Forms.RadioButton
    Friend WithEvents optHorsErreursBloquantes As System.Windows.Forms.RadioButton
    Friend WithEvents optErreursNonBloquantes As System.Windows.Forms.RadioButton
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents CopierLaSélectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents optToutes As System.Windows.Forms.RadioButton
    Friend WithEvents cntxtSélectionnerTout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnImporterDonnées As System.Windows.Forms.Button
    Friend WithEvents chkModèleQuanelor As System.Windows.Forms.CheckBox
    Friend WithEvents btnColler As System.Windows.Forms.Button
    Friend WithEvents btnAuditerLIgnes As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents CntxtMnuColler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtMnuVider As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtMnuGrilleImport As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CntxtSupprimerSélection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtColonne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtNumCompte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtIntitule As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtSoldeDebit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtSoldeCredit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NePasAffecterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
