<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParamétrage
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose afin de nettoyer la liste des composants.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParamétrage))
        Me.tblayPnlGlobale = New System.Windows.Forms.TableLayoutPanel
        Me.tblayPnlPremLigne = New System.Windows.Forms.TableLayoutPanel
        Me.tblayPnlSensCalcul = New System.Windows.Forms.TableLayoutPanel
        Me.txtExplicSensCalcul = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbSensCalcul = New System.Windows.Forms.ComboBox
        Me.tblayPnlLiasseDétaillée = New System.Windows.Forms.TableLayoutPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbColonne = New System.Windows.Forms.ComboBox
        Me.txtDésignationLiasse = New System.Windows.Forms.TextBox
        Me.btnRechercheDéclar = New System.Windows.Forms.Button
        Me.picCodeLiasseGood = New System.Windows.Forms.PictureBox
        Me.picCodeLiasseError = New System.Windows.Forms.PictureBox
        Me.txtLiasseDétails = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tblayPnlTypeAffectation = New System.Windows.Forms.TableLayoutPanel
        Me.txtExplicTypeAffectation = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbTypeAffectation = New System.Windows.Forms.ComboBox
        Me.tblayPnlInitiales = New System.Windows.Forms.TableLayoutPanel
        Me.txtExplicationInitiales = New System.Windows.Forms.TextBox
        Me.txtInitiales = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tblayPnlAffectationActuelle = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbTypesParamétrage = New System.Windows.Forms.ComboBox
        Me.dtgvActuellesRègles = New System.Windows.Forms.DataGridView
        Me.ContextMenuGrilleChèque = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cntxtGEditer = New System.Windows.Forms.ToolStripMenuItem
        Me.cntxtGSupprimer = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SélectionnerToutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.R_glesRégissantActuelles = New System.Windows.Forms.Label
        Me.lblCommentairesRègles = New System.Windows.Forms.Label
        Me.lblExplication = New System.Windows.Forms.Label
        Me.tblayPnlNumCompte = New System.Windows.Forms.TableLayoutPanel
        Me.txtLibellé = New System.Windows.Forms.TextBox
        Me.txtNumCompte = New System.Windows.Forms.TextBox
        Me.lblDéclaration = New System.Windows.Forms.Label
        Me.tblayPnlBoutons = New System.Windows.Forms.TableLayoutPanel
        Me.btnAppliquerREGLE = New System.Windows.Forms.Button
        Me.btnAnnuler = New System.Windows.Forms.Button
        Me.btnValider = New System.Windows.Forms.Button
        Me.tblayPnlExplicatives = New System.Windows.Forms.TableLayoutPanel
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtNoteUtilisateur = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tblayPnlGlobale.SuspendLayout()
        Me.tblayPnlPremLigne.SuspendLayout()
        Me.tblayPnlSensCalcul.SuspendLayout()
        Me.tblayPnlLiasseDétaillée.SuspendLayout()
        CType(Me.picCodeLiasseGood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCodeLiasseError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblayPnlTypeAffectation.SuspendLayout()
        Me.tblayPnlInitiales.SuspendLayout()
        Me.tblayPnlAffectationActuelle.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dtgvActuellesRègles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuGrilleChèque.SuspendLayout()
        Me.tblayPnlNumCompte.SuspendLayout()
        Me.tblayPnlBoutons.SuspendLayout()
        Me.tblayPnlExplicatives.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblayPnlGlobale
        '
        Me.tblayPnlGlobale.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tblayPnlGlobale.ColumnCount = 1
        Me.tblayPnlGlobale.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlGlobale.Controls.Add(Me.tblayPnlPremLigne, 0, 5)
        Me.tblayPnlGlobale.Controls.Add(Me.tblayPnlTypeAffectation, 0, 4)
        Me.tblayPnlGlobale.Controls.Add(Me.tblayPnlInitiales, 0, 3)
        Me.tblayPnlGlobale.Controls.Add(Me.tblayPnlAffectationActuelle, 0, 1)
        Me.tblayPnlGlobale.Controls.Add(Me.tblayPnlNumCompte, 0, 0)
        Me.tblayPnlGlobale.Controls.Add(Me.tblayPnlBoutons, 0, 2)
        Me.tblayPnlGlobale.Controls.Add(Me.tblayPnlExplicatives, 0, 6)
        Me.tblayPnlGlobale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblayPnlGlobale.Location = New System.Drawing.Point(0, 0)
        Me.tblayPnlGlobale.Name = "tblayPnlGlobale"
        Me.tblayPnlGlobale.RowCount = 7
        Me.tblayPnlGlobale.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblayPnlGlobale.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblayPnlGlobale.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblayPnlGlobale.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblayPnlGlobale.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblayPnlGlobale.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblayPnlGlobale.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblayPnlGlobale.Size = New System.Drawing.Size(734, 606)
        Me.tblayPnlGlobale.TabIndex = 0
        '
        'tblayPnlPremLigne
        '
        Me.tblayPnlPremLigne.AutoSize = True
        Me.tblayPnlPremLigne.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tblayPnlPremLigne.ColumnCount = 1
        Me.tblayPnlPremLigne.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlPremLigne.Controls.Add(Me.tblayPnlSensCalcul, 0, 0)
        Me.tblayPnlPremLigne.Controls.Add(Me.tblayPnlLiasseDétaillée, 0, 1)
        Me.tblayPnlPremLigne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblayPnlPremLigne.Location = New System.Drawing.Point(3, 342)
        Me.tblayPnlPremLigne.Name = "tblayPnlPremLigne"
        Me.tblayPnlPremLigne.RowCount = 2
        Me.tblayPnlPremLigne.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblayPnlPremLigne.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblayPnlPremLigne.Size = New System.Drawing.Size(728, 120)
        Me.tblayPnlPremLigne.TabIndex = 3
        '
        'tblayPnlSensCalcul
        '
        Me.tblayPnlSensCalcul.ColumnCount = 3
        Me.tblayPnlSensCalcul.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblayPnlSensCalcul.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblayPnlSensCalcul.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblayPnlSensCalcul.Controls.Add(Me.txtExplicSensCalcul, 2, 0)
        Me.tblayPnlSensCalcul.Controls.Add(Me.Label3, 0, 0)
        Me.tblayPnlSensCalcul.Controls.Add(Me.cmbSensCalcul, 1, 0)
        Me.tblayPnlSensCalcul.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblayPnlSensCalcul.Location = New System.Drawing.Point(3, 3)
        Me.tblayPnlSensCalcul.Name = "tblayPnlSensCalcul"
        Me.tblayPnlSensCalcul.RowCount = 1
        Me.tblayPnlSensCalcul.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlSensCalcul.Size = New System.Drawing.Size(722, 34)
        Me.tblayPnlSensCalcul.TabIndex = 34
        '
        'txtExplicSensCalcul
        '
        Me.txtExplicSensCalcul.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtExplicSensCalcul.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtExplicSensCalcul.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtExplicSensCalcul.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExplicSensCalcul.Location = New System.Drawing.Point(284, 3)
        Me.txtExplicSensCalcul.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtExplicSensCalcul.MaxLength = 12
        Me.txtExplicSensCalcul.Name = "txtExplicSensCalcul"
        Me.txtExplicSensCalcul.ReadOnly = True
        Me.txtExplicSensCalcul.Size = New System.Drawing.Size(436, 21)
        Me.txtExplicSensCalcul.TabIndex = 50
        Me.txtExplicSensCalcul.TabStop = False
        Me.txtExplicSensCalcul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Book Antiqua", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(2, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 34)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Sens de Calcul :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbSensCalcul
        '
        Me.cmbSensCalcul.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbSensCalcul.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSensCalcul.FormattingEnabled = True
        Me.cmbSensCalcul.Items.AddRange(New Object() {"D-C", "C-D"})
        Me.cmbSensCalcul.Location = New System.Drawing.Point(135, 3)
        Me.cmbSensCalcul.Name = "cmbSensCalcul"
        Me.cmbSensCalcul.Size = New System.Drawing.Size(144, 21)
        Me.cmbSensCalcul.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.cmbSensCalcul, "Choisissez le Sens du calcul du montant à affecter (Débit - Crédit) ou (Crédit - D" & _
                "ébit)")
        '
        'tblayPnlLiasseDétaillée
        '
        Me.tblayPnlLiasseDétaillée.ColumnCount = 7
        Me.tblayPnlLiasseDétaillée.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblayPnlLiasseDétaillée.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblayPnlLiasseDétaillée.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblayPnlLiasseDétaillée.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlLiasseDétaillée.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblayPnlLiasseDétaillée.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.tblayPnlLiasseDétaillée.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 166.0!))
        Me.tblayPnlLiasseDétaillée.Controls.Add(Me.Label4, 5, 0)
        Me.tblayPnlLiasseDétaillée.Controls.Add(Me.cmbColonne, 6, 0)
        Me.tblayPnlLiasseDétaillée.Controls.Add(Me.txtDésignationLiasse, 3, 1)
        Me.tblayPnlLiasseDétaillée.Controls.Add(Me.btnRechercheDéclar, 4, 0)
        Me.tblayPnlLiasseDétaillée.Controls.Add(Me.picCodeLiasseGood, 1, 0)
        Me.tblayPnlLiasseDétaillée.Controls.Add(Me.picCodeLiasseError, 2, 0)
        Me.tblayPnlLiasseDétaillée.Controls.Add(Me.txtLiasseDétails, 3, 0)
        Me.tblayPnlLiasseDétaillée.Controls.Add(Me.Label5, 0, 0)
        Me.tblayPnlLiasseDétaillée.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblayPnlLiasseDétaillée.Location = New System.Drawing.Point(3, 43)
        Me.tblayPnlLiasseDétaillée.Name = "tblayPnlLiasseDétaillée"
        Me.tblayPnlLiasseDétaillée.RowCount = 2
        Me.tblayPnlLiasseDétaillée.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.tblayPnlLiasseDétaillée.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblayPnlLiasseDétaillée.Size = New System.Drawing.Size(722, 74)
        Me.tblayPnlLiasseDétaillée.TabIndex = 35
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Book Antiqua", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(468, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 42)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "Colonne :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbColonne
        '
        Me.cmbColonne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbColonne.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColonne.FormattingEnabled = True
        Me.cmbColonne.Items.AddRange(New Object() {"BRUT", "PROV", "NET"})
        Me.cmbColonne.Location = New System.Drawing.Point(559, 3)
        Me.cmbColonne.Name = "cmbColonne"
        Me.cmbColonne.Size = New System.Drawing.Size(160, 21)
        Me.cmbColonne.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cmbColonne, "Choisissez entre les trois colonnes 'Brut', 'Amortissements et provisions' ou 'Mo" & _
                "ntant Net'")
        '
        'txtDésignationLiasse
        '
        Me.txtDésignationLiasse.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtDésignationLiasse.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tblayPnlLiasseDétaillée.SetColumnSpan(Me.txtDésignationLiasse, 4)
        Me.txtDésignationLiasse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDésignationLiasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDésignationLiasse.Location = New System.Drawing.Point(194, 45)
        Me.txtDésignationLiasse.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtDésignationLiasse.MaxLength = 12
        Me.txtDésignationLiasse.Name = "txtDésignationLiasse"
        Me.txtDésignationLiasse.ReadOnly = True
        Me.txtDésignationLiasse.Size = New System.Drawing.Size(526, 21)
        Me.txtDésignationLiasse.TabIndex = 61
        Me.txtDésignationLiasse.TabStop = False
        Me.txtDésignationLiasse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRechercheDéclar
        '
        Me.btnRechercheDéclar.BackColor = System.Drawing.SystemColors.Control
        Me.btnRechercheDéclar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRechercheDéclar.Location = New System.Drawing.Point(409, 3)
        Me.btnRechercheDéclar.Name = "btnRechercheDéclar"
        Me.btnRechercheDéclar.Size = New System.Drawing.Size(54, 36)
        Me.btnRechercheDéclar.TabIndex = 4
        Me.btnRechercheDéclar.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnRechercheDéclar, "Cliquez sur cette jumelle pour rechercher des rubriques.")
        Me.btnRechercheDéclar.UseVisualStyleBackColor = False
        '
        'picCodeLiasseGood
        '
        Me.picCodeLiasseGood.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picCodeLiasseGood.Image = CType(resources.GetObject("picCodeLiasseGood.Image"), System.Drawing.Image)
        Me.picCodeLiasseGood.Location = New System.Drawing.Point(135, 3)
        Me.picCodeLiasseGood.Name = "picCodeLiasseGood"
        Me.picCodeLiasseGood.Size = New System.Drawing.Size(24, 36)
        Me.picCodeLiasseGood.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCodeLiasseGood.TabIndex = 59
        Me.picCodeLiasseGood.TabStop = False
        Me.picCodeLiasseGood.Visible = False
        '
        'picCodeLiasseError
        '
        Me.picCodeLiasseError.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picCodeLiasseError.Image = CType(resources.GetObject("picCodeLiasseError.Image"), System.Drawing.Image)
        Me.picCodeLiasseError.Location = New System.Drawing.Point(165, 3)
        Me.picCodeLiasseError.Name = "picCodeLiasseError"
        Me.picCodeLiasseError.Size = New System.Drawing.Size(24, 36)
        Me.picCodeLiasseError.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCodeLiasseError.TabIndex = 51
        Me.picCodeLiasseError.TabStop = False
        '
        'txtLiasseDétails
        '
        Me.txtLiasseDétails.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLiasseDétails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLiasseDétails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiasseDétails.Location = New System.Drawing.Point(194, 3)
        Me.txtLiasseDétails.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtLiasseDétails.MaxLength = 12
        Me.txtLiasseDétails.Name = "txtLiasseDétails"
        Me.txtLiasseDétails.Size = New System.Drawing.Size(210, 21)
        Me.txtLiasseDétails.TabIndex = 3
        Me.txtLiasseDétails.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtLiasseDétails, "Cliquez sur F4 ou sur la Jumelle pour choisir une Rubrique. Ou saisissez son code " & _
                "si vous le connaissez déjà.")
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Book Antiqua", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(2, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 42)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "Code Liasse :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblayPnlTypeAffectation
        '
        Me.tblayPnlTypeAffectation.ColumnCount = 3
        Me.tblayPnlTypeAffectation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblayPnlTypeAffectation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblayPnlTypeAffectation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblayPnlTypeAffectation.Controls.Add(Me.txtExplicTypeAffectation, 2, 0)
        Me.tblayPnlTypeAffectation.Controls.Add(Me.Label2, 0, 0)
        Me.tblayPnlTypeAffectation.Controls.Add(Me.cmbTypeAffectation, 1, 0)
        Me.tblayPnlTypeAffectation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblayPnlTypeAffectation.Location = New System.Drawing.Point(3, 302)
        Me.tblayPnlTypeAffectation.Name = "tblayPnlTypeAffectation"
        Me.tblayPnlTypeAffectation.RowCount = 1
        Me.tblayPnlTypeAffectation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlTypeAffectation.Size = New System.Drawing.Size(728, 34)
        Me.tblayPnlTypeAffectation.TabIndex = 2
        '
        'txtExplicTypeAffectation
        '
        Me.txtExplicTypeAffectation.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtExplicTypeAffectation.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtExplicTypeAffectation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtExplicTypeAffectation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExplicTypeAffectation.Location = New System.Drawing.Point(286, 3)
        Me.txtExplicTypeAffectation.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtExplicTypeAffectation.MaxLength = 12
        Me.txtExplicTypeAffectation.Name = "txtExplicTypeAffectation"
        Me.txtExplicTypeAffectation.ReadOnly = True
        Me.txtExplicTypeAffectation.Size = New System.Drawing.Size(440, 21)
        Me.txtExplicTypeAffectation.TabIndex = 50
        Me.txtExplicTypeAffectation.TabStop = False
        Me.txtExplicTypeAffectation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Book Antiqua", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(2, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 34)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Type d'Affectation :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTypeAffectation
        '
        Me.cmbTypeAffectation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTypeAffectation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTypeAffectation.FormattingEnabled = True
        Me.cmbTypeAffectation.Items.AddRange(New Object() {"SOLDE COMPENSE", "SOLDE DEBITEUR", "SOLDE CREDITEUR"})
        Me.cmbTypeAffectation.Location = New System.Drawing.Point(137, 3)
        Me.cmbTypeAffectation.Name = "cmbTypeAffectation"
        Me.cmbTypeAffectation.Size = New System.Drawing.Size(144, 21)
        Me.cmbTypeAffectation.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cmbTypeAffectation, "Choisissez entre 'SOLDE COMPENSE' si vous voulez affecter tout le solde du compte" & _
                ", ou SOLDE DEBITEUR / CREDITEUR si vous ne voulez affecter que la partie DEBITRI" & _
                "CE / CREDITRICE.")
        '
        'tblayPnlInitiales
        '
        Me.tblayPnlInitiales.ColumnCount = 3
        Me.tblayPnlInitiales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblayPnlInitiales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblayPnlInitiales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlInitiales.Controls.Add(Me.txtExplicationInitiales, 0, 0)
        Me.tblayPnlInitiales.Controls.Add(Me.txtInitiales, 0, 0)
        Me.tblayPnlInitiales.Controls.Add(Me.Label1, 0, 0)
        Me.tblayPnlInitiales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblayPnlInitiales.Location = New System.Drawing.Point(3, 262)
        Me.tblayPnlInitiales.Name = "tblayPnlInitiales"
        Me.tblayPnlInitiales.RowCount = 1
        Me.tblayPnlInitiales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlInitiales.Size = New System.Drawing.Size(728, 34)
        Me.tblayPnlInitiales.TabIndex = 1
        '
        'txtExplicationInitiales
        '
        Me.txtExplicationInitiales.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtExplicationInitiales.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtExplicationInitiales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtExplicationInitiales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExplicationInitiales.Location = New System.Drawing.Point(286, 3)
        Me.txtExplicationInitiales.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtExplicationInitiales.MaxLength = 12
        Me.txtExplicationInitiales.Name = "txtExplicationInitiales"
        Me.txtExplicationInitiales.ReadOnly = True
        Me.txtExplicationInitiales.Size = New System.Drawing.Size(440, 21)
        Me.txtExplicationInitiales.TabIndex = 50
        Me.txtExplicationInitiales.TabStop = False
        Me.txtExplicationInitiales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInitiales
        '
        Me.txtInitiales.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtInitiales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInitiales.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInitiales.Location = New System.Drawing.Point(136, 3)
        Me.txtInitiales.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtInitiales.MaxLength = 12
        Me.txtInitiales.Name = "txtInitiales"
        Me.txtInitiales.Size = New System.Drawing.Size(146, 26)
        Me.txtInitiales.TabIndex = 0
        Me.txtInitiales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtInitiales, "Au moins deux chiffres représentat les deux premiers caractères des comptes visés" & _
                " par la règle en-cours.")
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Book Antiqua", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(2, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 34)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Initiales :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblayPnlAffectationActuelle
        '
        Me.tblayPnlAffectationActuelle.AutoSize = True
        Me.tblayPnlAffectationActuelle.BackColor = System.Drawing.SystemColors.Control
        Me.tblayPnlAffectationActuelle.ColumnCount = 1
        Me.tblayPnlAffectationActuelle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlAffectationActuelle.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.tblayPnlAffectationActuelle.Controls.Add(Me.dtgvActuellesRègles, 0, 2)
        Me.tblayPnlAffectationActuelle.Controls.Add(Me.R_glesRégissantActuelles, 0, 1)
        Me.tblayPnlAffectationActuelle.Controls.Add(Me.lblCommentairesRègles, 0, 4)
        Me.tblayPnlAffectationActuelle.Controls.Add(Me.lblExplication, 0, 3)
        Me.tblayPnlAffectationActuelle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblayPnlAffectationActuelle.Location = New System.Drawing.Point(3, 43)
        Me.tblayPnlAffectationActuelle.Name = "tblayPnlAffectationActuelle"
        Me.tblayPnlAffectationActuelle.RowCount = 5
        Me.tblayPnlAffectationActuelle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tblayPnlAffectationActuelle.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblayPnlAffectationActuelle.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblayPnlAffectationActuelle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblayPnlAffectationActuelle.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblayPnlAffectationActuelle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblayPnlAffectationActuelle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblayPnlAffectationActuelle.Size = New System.Drawing.Size(728, 153)
        Me.tblayPnlAffectationActuelle.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbTypesParamétrage, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(722, 34)
        Me.TableLayoutPanel1.TabIndex = 53
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Book Antiqua", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(2, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 34)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Type de Paramétrage :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTypesParamétrage
        '
        Me.cmbTypesParamétrage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTypesParamétrage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTypesParamétrage.FormattingEnabled = True
        Me.cmbTypesParamétrage.Items.AddRange(New Object() {"P000 - Paramétrage par défaut", "C000 - Paramétrage Forcé Commun à tous les dossiers", "D000 - Paramétrage Forcé Spécifique au dossier en-cours"})
        Me.cmbTypesParamétrage.Location = New System.Drawing.Point(157, 3)
        Me.cmbTypesParamétrage.Name = "cmbTypesParamétrage"
        Me.cmbTypesParamétrage.Size = New System.Drawing.Size(562, 21)
        Me.cmbTypesParamétrage.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.cmbTypesParamétrage, "Choisir un type de paramétrage. Un paramétrage par défaut ou un paramétrage forcé" & _
                " que ce soit pour toutes les sociétés ou pour la société en-cours.")
        '
        'dtgvActuellesRègles
        '
        Me.dtgvActuellesRègles.AllowUserToAddRows = False
        Me.dtgvActuellesRègles.AllowUserToDeleteRows = False
        Me.dtgvActuellesRègles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvActuellesRègles.ContextMenuStrip = Me.ContextMenuGrilleChèque
        Me.dtgvActuellesRègles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvActuellesRègles.Location = New System.Drawing.Point(3, 73)
        Me.dtgvActuellesRègles.Name = "dtgvActuellesRègles"
        Me.dtgvActuellesRègles.ReadOnly = True
        Me.dtgvActuellesRègles.Size = New System.Drawing.Size(722, 42)
        Me.dtgvActuellesRègles.TabIndex = 50
        '
        'ContextMenuGrilleChèque
        '
        Me.ContextMenuGrilleChèque.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuGrilleChèque.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cntxtGEditer, Me.cntxtGSupprimer, Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.SélectionnerToutToolStripMenuItem})
        Me.ContextMenuGrilleChèque.Name = "ContextMenuGrilleChèque"
        Me.ContextMenuGrilleChèque.Size = New System.Drawing.Size(253, 88)
        '
        'cntxtGEditer
        '
        Me.cntxtGEditer.Image = CType(resources.GetObject("cntxtGEditer.Image"), System.Drawing.Image)
        Me.cntxtGEditer.Name = "cntxtGEditer"
        Me.cntxtGEditer.Size = New System.Drawing.Size(252, 24)
        Me.cntxtGEditer.Text = "Editer"
        '
        'cntxtGSupprimer
        '
        Me.cntxtGSupprimer.Image = CType(resources.GetObject("cntxtGSupprimer.Image"), System.Drawing.Image)
        Me.cntxtGSupprimer.Name = "cntxtGSupprimer"
        Me.cntxtGSupprimer.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.cntxtGSupprimer.Size = New System.Drawing.Size(252, 24)
        Me.cntxtGSupprimer.Text = "Supprimer"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(249, 6)
        Me.ToolStripSeparator1.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(249, 6)
        Me.ToolStripSeparator2.Visible = False
        '
        'SélectionnerToutToolStripMenuItem
        '
        Me.SélectionnerToutToolStripMenuItem.Name = "SélectionnerToutToolStripMenuItem"
        Me.SélectionnerToutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SélectionnerToutToolStripMenuItem.Size = New System.Drawing.Size(252, 24)
        Me.SélectionnerToutToolStripMenuItem.Text = "&Sélectionner tout"
        Me.SélectionnerToutToolStripMenuItem.Visible = False
        '
        'R_glesRégissantActuelles
        '
        Me.R_glesRégissantActuelles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.R_glesRégissantActuelles.Font = New System.Drawing.Font("Book Antiqua", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.R_glesRégissantActuelles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.R_glesRégissantActuelles.Location = New System.Drawing.Point(2, 40)
        Me.R_glesRégissantActuelles.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.R_glesRégissantActuelles.Name = "R_glesRégissantActuelles"
        Me.R_glesRégissantActuelles.Size = New System.Drawing.Size(724, 30)
        Me.R_glesRégissantActuelles.TabIndex = 49
        Me.R_glesRégissantActuelles.Text = "Règles par défaut régissant ce compte :"
        Me.R_glesRégissantActuelles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCommentairesRègles
        '
        Me.lblCommentairesRègles.AutoSize = True
        Me.lblCommentairesRègles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCommentairesRègles.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentairesRègles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCommentairesRègles.Location = New System.Drawing.Point(3, 138)
        Me.lblCommentairesRègles.Name = "lblCommentairesRègles"
        Me.lblCommentairesRègles.Size = New System.Drawing.Size(722, 15)
        Me.lblCommentairesRègles.TabIndex = 51
        Me.lblCommentairesRègles.Text = "Label5"
        '
        'lblExplication
        '
        Me.lblExplication.AutoSize = True
        Me.lblExplication.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblExplication.Font = New System.Drawing.Font("Book Antiqua", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplication.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblExplication.Location = New System.Drawing.Point(3, 118)
        Me.lblExplication.Name = "lblExplication"
        Me.lblExplication.Size = New System.Drawing.Size(722, 20)
        Me.lblExplication.TabIndex = 52
        Me.lblExplication.Text = "Explications :"
        '
        'tblayPnlNumCompte
        '
        Me.tblayPnlNumCompte.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.tblayPnlNumCompte.ColumnCount = 3
        Me.tblayPnlNumCompte.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblayPnlNumCompte.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblayPnlNumCompte.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlNumCompte.Controls.Add(Me.txtLibellé, 0, 0)
        Me.tblayPnlNumCompte.Controls.Add(Me.txtNumCompte, 0, 0)
        Me.tblayPnlNumCompte.Controls.Add(Me.lblDéclaration, 0, 0)
        Me.tblayPnlNumCompte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblayPnlNumCompte.Location = New System.Drawing.Point(3, 3)
        Me.tblayPnlNumCompte.Name = "tblayPnlNumCompte"
        Me.tblayPnlNumCompte.RowCount = 1
        Me.tblayPnlNumCompte.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlNumCompte.Size = New System.Drawing.Size(728, 34)
        Me.tblayPnlNumCompte.TabIndex = 37
        '
        'txtLibellé
        '
        Me.txtLibellé.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtLibellé.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLibellé.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLibellé.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLibellé.Location = New System.Drawing.Point(262, 5)
        Me.txtLibellé.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtLibellé.MaxLength = 12
        Me.txtLibellé.Name = "txtLibellé"
        Me.txtLibellé.ReadOnly = True
        Me.txtLibellé.Size = New System.Drawing.Size(462, 21)
        Me.txtLibellé.TabIndex = 50
        Me.txtLibellé.TabStop = False
        Me.txtLibellé.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumCompte
        '
        Me.txtNumCompte.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtNumCompte.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNumCompte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNumCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumCompte.Location = New System.Drawing.Point(110, 5)
        Me.txtNumCompte.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtNumCompte.MaxLength = 12
        Me.txtNumCompte.Name = "txtNumCompte"
        Me.txtNumCompte.ReadOnly = True
        Me.txtNumCompte.Size = New System.Drawing.Size(146, 26)
        Me.txtNumCompte.TabIndex = 49
        Me.txtNumCompte.TabStop = False
        Me.txtNumCompte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDéclaration
        '
        Me.lblDéclaration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDéclaration.Font = New System.Drawing.Font("Book Antiqua", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDéclaration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDéclaration.Location = New System.Drawing.Point(4, 2)
        Me.lblDéclaration.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDéclaration.Name = "lblDéclaration"
        Me.lblDéclaration.Size = New System.Drawing.Size(100, 30)
        Me.lblDéclaration.TabIndex = 48
        Me.lblDéclaration.Text = "Num Compte :"
        Me.lblDéclaration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblayPnlBoutons
        '
        Me.tblayPnlBoutons.ColumnCount = 7
        Me.tblayPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblayPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tblayPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblayPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tblayPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblayPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tblayPnlBoutons.Controls.Add(Me.btnAppliquerREGLE, 1, 0)
        Me.tblayPnlBoutons.Controls.Add(Me.btnAnnuler, 3, 0)
        Me.tblayPnlBoutons.Controls.Add(Me.btnValider, 5, 0)
        Me.tblayPnlBoutons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblayPnlBoutons.Location = New System.Drawing.Point(3, 202)
        Me.tblayPnlBoutons.Name = "tblayPnlBoutons"
        Me.tblayPnlBoutons.RowCount = 1
        Me.tblayPnlBoutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlBoutons.Size = New System.Drawing.Size(728, 54)
        Me.tblayPnlBoutons.TabIndex = 42
        '
        'btnAppliquerREGLE
        '
        Me.btnAppliquerREGLE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAppliquerREGLE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAppliquerREGLE.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnAppliquerREGLE.Location = New System.Drawing.Point(251, 3)
        Me.btnAppliquerREGLE.Name = "btnAppliquerREGLE"
        Me.btnAppliquerREGLE.Size = New System.Drawing.Size(144, 48)
        Me.btnAppliquerREGLE.TabIndex = 8
        Me.btnAppliquerREGLE.Text = "&Appliquer la Règle Sélectionnée"
        Me.ToolTip1.SetToolTip(Me.btnAppliquerREGLE, "Cliquez pour Quitter ce Formulaire ou pour Annuler la modification en-cours")
        Me.btnAppliquerREGLE.UseVisualStyleBackColor = True
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnAnnuler.Location = New System.Drawing.Point(411, 3)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(144, 48)
        Me.btnAnnuler.TabIndex = 7
        Me.btnAnnuler.Text = "&Quitter"
        Me.ToolTip1.SetToolTip(Me.btnAnnuler, "Cliquez pour Quitter ce Formulaire ou pour Annuler la modification en-cours")
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnValider
        '
        Me.btnValider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnValider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnValider.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnValider.Location = New System.Drawing.Point(571, 3)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(144, 48)
        Me.btnValider.TabIndex = 6
        Me.btnValider.Text = "&Ajouter"
        Me.ToolTip1.SetToolTip(Me.btnValider, "Cliquez ici pour Valider l'ajout ou la modification de la règle d'affectation")
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'tblayPnlExplicatives
        '
        Me.tblayPnlExplicatives.ColumnCount = 1
        Me.tblayPnlExplicatives.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlExplicatives.Controls.Add(Me.Label7, 0, 0)
        Me.tblayPnlExplicatives.Controls.Add(Me.txtNoteUtilisateur, 0, 1)
        Me.tblayPnlExplicatives.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblayPnlExplicatives.Location = New System.Drawing.Point(3, 468)
        Me.tblayPnlExplicatives.Name = "tblayPnlExplicatives"
        Me.tblayPnlExplicatives.RowCount = 2
        Me.tblayPnlExplicatives.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblayPnlExplicatives.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblayPnlExplicatives.Size = New System.Drawing.Size(728, 135)
        Me.tblayPnlExplicatives.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Book Antiqua", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(722, 16)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "Note à l'utilisateur :"
        '
        'txtNoteUtilisateur
        '
        Me.txtNoteUtilisateur.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtNoteUtilisateur.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNoteUtilisateur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNoteUtilisateur.Location = New System.Drawing.Point(3, 19)
        Me.txtNoteUtilisateur.Multiline = True
        Me.txtNoteUtilisateur.Name = "txtNoteUtilisateur"
        Me.txtNoteUtilisateur.ReadOnly = True
        Me.txtNoteUtilisateur.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteUtilisateur.Size = New System.Drawing.Size(722, 113)
        Me.txtNoteUtilisateur.TabIndex = 54
        Me.txtNoteUtilisateur.TabStop = False
        Me.ToolTip1.SetToolTip(Me.txtNoteUtilisateur, "Lisez cette note pour une meilleure assimilation du concept.")
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 300
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipTitle = "BrileVan"
        '
        'frmParamétrage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(734, 606)
        Me.Controls.Add(Me.tblayPnlGlobale)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(750, 39)
        Me.Name = "frmParamétrage"
        Me.Text = "Gérer les règles d'affectation"
        Me.tblayPnlGlobale.ResumeLayout(False)
        Me.tblayPnlGlobale.PerformLayout()
        Me.tblayPnlPremLigne.ResumeLayout(False)
        Me.tblayPnlSensCalcul.ResumeLayout(False)
        Me.tblayPnlSensCalcul.PerformLayout()
        Me.tblayPnlLiasseDétaillée.ResumeLayout(False)
        Me.tblayPnlLiasseDétaillée.PerformLayout()
        CType(Me.picCodeLiasseGood, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCodeLiasseError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblayPnlTypeAffectation.ResumeLayout(False)
        Me.tblayPnlTypeAffectation.PerformLayout()
        Me.tblayPnlInitiales.ResumeLayout(False)
        Me.tblayPnlInitiales.PerformLayout()
        Me.tblayPnlAffectationActuelle.ResumeLayout(False)
        Me.tblayPnlAffectationActuelle.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dtgvActuellesRègles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuGrilleChèque.ResumeLayout(False)
        Me.tblayPnlNumCompte.ResumeLayout(False)
        Me.tblayPnlNumCompte.PerformLayout()
        Me.tblayPnlBoutons.ResumeLayout(False)
        Me.tblayPnlExplicatives.ResumeLayout(False)
        Me.tblayPnlExplicatives.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblayPnlGlobale As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblayPnlNumCompte As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtLibellé As System.Windows.Forms.TextBox
    Friend WithEvents txtNumCompte As System.Windows.Forms.TextBox
    Friend WithEvents lblDéclaration As System.Windows.Forms.Label
    Friend WithEvents tblayPnlAffectationActuelle As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dtgvActuellesRègles As System.Windows.Forms.DataGridView
    Friend WithEvents R_glesRégissantActuelles As System.Windows.Forms.Label
    Friend WithEvents lblCommentairesRègles As System.Windows.Forms.Label
    Friend WithEvents lblExplication As System.Windows.Forms.Label
    Friend WithEvents tblayPnlInitiales As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtExplicationInitiales As System.Windows.Forms.TextBox
    Friend WithEvents txtInitiales As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tblayPnlTypeAffectation As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtExplicTypeAffectation As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbTypeAffectation As System.Windows.Forms.ComboBox
    Friend WithEvents tblayPnlPremLigne As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblayPnlSensCalcul As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtExplicSensCalcul As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbSensCalcul As System.Windows.Forms.ComboBox
    Friend WithEvents tblayPnlLiasseDétaillée As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbColonne As System.Windows.Forms.ComboBox
    Friend WithEvents txtDésignationLiasse As System.Windows.Forms.TextBox
    Friend WithEvents btnRechercheDéclar As System.Windows.Forms.Button
    Friend WithEvents picCodeLiasseGood As System.Windows.Forms.PictureBox
    Friend WithEvents picCodeLiasseError As System.Windows.Forms.PictureBox
    Friend WithEvents txtLiasseDétails As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbTypesParamétrage As System.Windows.Forms.ComboBox
    Friend WithEvents tblayPnlBoutons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents tblayPnlExplicatives As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNoteUtilisateur As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuGrilleChèque As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cntxtGEditer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntxtGSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SélectionnerToutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAppliquerREGLE As System.Windows.Forms.Button
End Class
