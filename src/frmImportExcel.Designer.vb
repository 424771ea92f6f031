<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportExcel
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportExcel))
        Me.dtgvImportFromExcel = New System.Windows.Forms.DataGridView()
        Me.btnColler = New System.Windows.Forms.Button()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnAuditerLIgnes = New System.Windows.Forms.Button()
        Me.CntxtMnuColler = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMnuVider = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMnuGrilleImport = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CntxtSupprimerSélection = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtColonne = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtCode = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtLibellé = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtBrutN = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtAmortProv = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtNetN = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtN_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NePasAffecterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cntxtSélectionnerTout = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopierLaSélectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.optErreursBloquantes = New System.Windows.Forms.RadioButton()
        Me.optErreursNonBloquantes = New System.Windows.Forms.RadioButton()
        Me.optHorsErreursBloquantes = New System.Windows.Forms.RadioButton()
        Me.optToutes = New System.Windows.Forms.RadioButton()
        Me.btnImporterDonnées = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.chkModèleQuanelor = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.dtgvImportFromExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CntxtMnuGrilleImport.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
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
        Me.dtgvImportFromExcel.Size = New System.Drawing.Size(958, 398)
        Me.dtgvImportFromExcel.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.dtgvImportFromExcel, "Cliquez avec le bouton droit et affectez chaque colonne au type de données correpo" & _
        "ndant")
        '
        'btnColler
        '
        Me.btnColler.BackColor = System.Drawing.Color.DarkGreen
        Me.btnColler.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnColler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnColler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColler.ForeColor = System.Drawing.Color.White
        Me.btnColler.Location = New System.Drawing.Point(602, 5)
        Me.btnColler.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnColler.Name = "btnColler"
        Me.btnColler.Size = New System.Drawing.Size(112, 64)
        Me.btnColler.TabIndex = 0
        Me.btnColler.Text = "&Coller"
        Me.ToolTip1.SetToolTip(Me.btnColler, "Cliquez ici pour coller vos données, ou utiliser Ctrl + V")
        Me.btnColler.UseVisualStyleBackColor = False
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Location = New System.Drawing.Point(482, 5)
        Me.btnAnnuler.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(112, 64)
        Me.btnAnnuler.TabIndex = 84
        Me.btnAnnuler.Text = "&Quitter"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 3)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(312, 68)
        Me.ProgressBar1.TabIndex = 86
        '
        'btnAuditerLIgnes
        '
        Me.btnAuditerLIgnes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAuditerLIgnes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAuditerLIgnes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAuditerLIgnes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAuditerLIgnes.Location = New System.Drawing.Point(722, 5)
        Me.btnAuditerLIgnes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAuditerLIgnes.Name = "btnAuditerLIgnes"
        Me.btnAuditerLIgnes.Size = New System.Drawing.Size(112, 64)
        Me.btnAuditerLIgnes.TabIndex = 1
        Me.btnAuditerLIgnes.Text = "&Auditer les données"
        Me.ToolTip1.SetToolTip(Me.btnAuditerLIgnes, "Cliquez ici pour auditer les données")
        Me.btnAuditerLIgnes.UseVisualStyleBackColor = True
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
        Me.CntxtColonne.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtCode, Me.CntxtLibellé, Me.CntxtBrutN, Me.CntxtAmortProv, Me.CntxtNetN, Me.CntxtN_1, Me.NePasAffecterToolStripMenuItem})
        Me.CntxtColonne.Name = "CntxtColonne"
        Me.CntxtColonne.Size = New System.Drawing.Size(299, 26)
        Me.CntxtColonne.Text = "Correspond à la colonne :"
        '
        'CntxtCode
        '
        Me.CntxtCode.ForeColor = System.Drawing.Color.Blue
        Me.CntxtCode.Name = "CntxtCode"
        Me.CntxtCode.Size = New System.Drawing.Size(202, 26)
        Me.CntxtCode.Text = "&Code"
        '
        'CntxtLibellé
        '
        Me.CntxtLibellé.ForeColor = System.Drawing.Color.Blue
        Me.CntxtLibellé.Name = "CntxtLibellé"
        Me.CntxtLibellé.Size = New System.Drawing.Size(202, 26)
        Me.CntxtLibellé.Text = "&Libellé"
        '
        'CntxtBrutN
        '
        Me.CntxtBrutN.ForeColor = System.Drawing.Color.Blue
        Me.CntxtBrutN.Name = "CntxtBrutN"
        Me.CntxtBrutN.Size = New System.Drawing.Size(202, 26)
        Me.CntxtBrutN.Text = "&Brut (N)"
        '
        'CntxtAmortProv
        '
        Me.CntxtAmortProv.ForeColor = System.Drawing.Color.Blue
        Me.CntxtAmortProv.Name = "CntxtAmortProv"
        Me.CntxtAmortProv.Size = New System.Drawing.Size(202, 26)
        Me.CntxtAmortProv.Text = "&Amort. / Prov. (N)"
        '
        'CntxtNetN
        '
        Me.CntxtNetN.ForeColor = System.Drawing.Color.Blue
        Me.CntxtNetN.Name = "CntxtNetN"
        Me.CntxtNetN.Size = New System.Drawing.Size(202, 26)
        Me.CntxtNetN.Text = "&Net (N)"
        '
        'CntxtN_1
        '
        Me.CntxtN_1.ForeColor = System.Drawing.Color.Blue
        Me.CntxtN_1.Name = "CntxtN_1"
        Me.CntxtN_1.Size = New System.Drawing.Size(202, 26)
        Me.CntxtN_1.Text = "&Net (N-1)"
        '
        'NePasAffecterToolStripMenuItem
        '
        Me.NePasAffecterToolStripMenuItem.Name = "NePasAffecterToolStripMenuItem"
        Me.NePasAffecterToolStripMenuItem.Size = New System.Drawing.Size(202, 26)
        Me.NePasAffecterToolStripMenuItem.Text = "Ne pas &Affecter"
        '
        'cntxtSélectionnerTout
        '
        Me.cntxtSélectionnerTout.Name = "cntxtSélectionnerTout"
        Me.cntxtSélectionnerTout.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.cntxtSélectionnerTout.Size = New System.Drawing.Size(299, 26)
        Me.cntxtSélectionnerTout.Text = "Sélectionner &Tout"
        '
        'CopierLaSélectionToolStripMenuItem
        '
        Me.CopierLaSélectionToolStripMenuItem.Name = "CopierLaSélectionToolStripMenuItem"
        Me.CopierLaSélectionToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopierLaSélectionToolStripMenuItem.Size = New System.Drawing.Size(299, 26)
        Me.CopierLaSélectionToolStripMenuItem.Text = "Co&pier la sélection"
        '
        'optErreursBloquantes
        '
        Me.optErreursBloquantes.AutoSize = True
        Me.optErreursBloquantes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optErreursBloquantes.ForeColor = System.Drawing.Color.Red
        Me.optErreursBloquantes.Location = New System.Drawing.Point(103, 16)
        Me.optErreursBloquantes.Name = "optErreursBloquantes"
        Me.optErreursBloquantes.Size = New System.Drawing.Size(164, 24)
        Me.optErreursBloquantes.TabIndex = 5
        Me.optErreursBloquantes.Text = "Erreurs &Bloquantes"
        Me.ToolTip1.SetToolTip(Me.optErreursBloquantes, "Afficher les erreurs bloquantes")
        Me.optErreursBloquantes.UseVisualStyleBackColor = True
        '
        'optErreursNonBloquantes
        '
        Me.optErreursNonBloquantes.AutoSize = True
        Me.optErreursNonBloquantes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optErreursNonBloquantes.ForeColor = System.Drawing.Color.Green
        Me.optErreursNonBloquantes.Location = New System.Drawing.Point(282, 16)
        Me.optErreursNonBloquantes.Name = "optErreursNonBloquantes"
        Me.optErreursNonBloquantes.Size = New System.Drawing.Size(197, 24)
        Me.optErreursNonBloquantes.TabIndex = 6
        Me.optErreursNonBloquantes.Text = "Erreurs &Non Bloquantes"
        Me.ToolTip1.SetToolTip(Me.optErreursNonBloquantes, "Afficher les erreurs non bloquantes et examiner le retraitement que nous vous pro" & _
        "posons")
        Me.optErreursNonBloquantes.UseVisualStyleBackColor = True
        '
        'optHorsErreursBloquantes
        '
        Me.optHorsErreursBloquantes.AutoSize = True
        Me.optHorsErreursBloquantes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optHorsErreursBloquantes.Location = New System.Drawing.Point(487, 16)
        Me.optHorsErreursBloquantes.Name = "optHorsErreursBloquantes"
        Me.optHorsErreursBloquantes.Size = New System.Drawing.Size(202, 24)
        Me.optHorsErreursBloquantes.TabIndex = 7
        Me.optHorsErreursBloquantes.Text = "&Hors Erreurs Bloquantes"
        Me.ToolTip1.SetToolTip(Me.optHorsErreursBloquantes, "Afficher toutes les lignes en dehors de celles comportant des erreurs bloquantes")
        Me.optHorsErreursBloquantes.UseVisualStyleBackColor = True
        '
        'optToutes
        '
        Me.optToutes.AutoSize = True
        Me.optToutes.Checked = True
        Me.optToutes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optToutes.Location = New System.Drawing.Point(21, 16)
        Me.optToutes.Name = "optToutes"
        Me.optToutes.Size = New System.Drawing.Size(76, 24)
        Me.optToutes.TabIndex = 4
        Me.optToutes.TabStop = True
        Me.optToutes.Text = "&Toutes"
        Me.ToolTip1.SetToolTip(Me.optToutes, "Supprimer tous les filtres")
        Me.optToutes.UseVisualStyleBackColor = True
        '
        'btnImporterDonnées
        '
        Me.btnImporterDonnées.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImporterDonnées.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnImporterDonnées.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImporterDonnées.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnImporterDonnées.Location = New System.Drawing.Point(842, 5)
        Me.btnImporterDonnées.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnImporterDonnées.Name = "btnImporterDonnées"
        Me.btnImporterDonnées.Size = New System.Drawing.Size(112, 64)
        Me.btnImporterDonnées.TabIndex = 2
        Me.btnImporterDonnées.Text = "&Importer les données"
        Me.ToolTip1.SetToolTip(Me.btnImporterDonnées, "Si vous n'avez aucune erreur bloquante, vous pouvez importer vos données en clique" & _
        "ant ici")
        Me.btnImporterDonnées.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Size = New System.Drawing.Size(958, 539)
        Me.SplitContainer1.SplitterDistance = 476
        Me.SplitContainer1.TabIndex = 87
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
        Me.SplitContainer2.Size = New System.Drawing.Size(958, 476)
        Me.SplitContainer2.SplitterDistance = 74
        Me.SplitContainer2.TabIndex = 0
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(958, 74)
        Me.TableLayoutPanel1.TabIndex = 87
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
        Me.btnExcel.Location = New System.Drawing.Point(322, 5)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(72, 64)
        Me.btnExcel.TabIndex = 88
        Me.ToolTip1.SetToolTip(Me.btnExcel, "Si vous avez besoin d'un modèle de fichier Excel, cliquez ici.")
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.BackgroundImage = My.Resources.Resources._0_0__371_
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelp.Location = New System.Drawing.Point(401, 3)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(74, 68)
        Me.btnHelp.TabIndex = 89
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'chkModèleQuanelor
        '
        Me.chkModèleQuanelor.AutoSize = True
        Me.chkModèleQuanelor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkModèleQuanelor.Location = New System.Drawing.Point(722, 17)
        Me.chkModèleQuanelor.Name = "chkModèleQuanelor"
        Me.chkModèleQuanelor.Size = New System.Drawing.Size(161, 24)
        Me.chkModèleQuanelor.TabIndex = 9
        Me.chkModèleQuanelor.Text = "Modèle pré-installé"
        Me.ToolTip1.SetToolTip(Me.chkModèleQuanelor, "Cochez cette case si vous utilisez le même format Excel fourni en modèle (Bouton E" & _
        "xcel ci-dessus)")
        Me.chkModèleQuanelor.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipTitle = "BrileVan"
        '
        'frmImportExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 539)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmImportExcel"
        Me.Text = "Import de données"
        CType(Me.dtgvImportFromExcel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CntxtMnuGrilleImport.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtgvImportFromExcel As System.Windows.Forms.DataGridView
    Friend WithEvents btnColler As System.Windows.Forms.Button
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnAuditerLIgnes As System.Windows.Forms.Button
    Friend WithEvents CntxtMnuColler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtMnuVider As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtMnuGrilleImport As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CntxtColonne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtSupprimerSélection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents optErreursBloquantes As System.Windows.Forms.RadioButton
    Friend WithEvents optErreursNonBloquantes As System.Windows.Forms.RadioButton
    Friend WithEvents optHorsErreursBloquantes As System.Windows.Forms.RadioButton
    Friend WithEvents optToutes As System.Windows.Forms.RadioButton
    Friend WithEvents cntxtSélectionnerTout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnImporterDonnées As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CntxtCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtLibellé As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtBrutN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtAmortProv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtNetN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtN_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkModèleQuanelor As System.Windows.Forms.CheckBox
    Friend WithEvents CopierLaSélectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents NePasAffecterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
