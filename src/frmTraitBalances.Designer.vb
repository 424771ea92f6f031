<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTraitBalances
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTraitBalances))
        Me.tblyPnlGlobal = New System.Windows.Forms.TableLayoutPanel()
        Me.tblyPnlDéclaration = New System.Windows.Forms.TableLayoutPanel()
        Me.lblDéclaration = New System.Windows.Forms.Label()
        Me.picDeclarationError = New System.Windows.Forms.PictureBox()
        Me.picDeclarationGood = New System.Windows.Forms.PictureBox()
        Me.txtNumDéclar = New System.Windows.Forms.TextBox()
        Me.btnRechercheDéclar = New System.Windows.Forms.Button()
        Me.cmbTypeDépôt = New System.Windows.Forms.ComboBox()
        Me.cmbNatureDépôt = New System.Windows.Forms.ComboBox()
        Me.tblyPnlBoutons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.btnImporter = New System.Windows.Forms.Button()
        Me.btnComparer = New System.Windows.Forms.Button()
        Me.btnParamétrer = New System.Windows.Forms.Button()
        Me.btnDupliquer = New System.Windows.Forms.Button()
        Me.tblyPnlAnnées = New System.Windows.Forms.TableLayoutPanel()
        Me.optBalanceN = New System.Windows.Forms.RadioButton()
        Me.optBalanceN_1 = New System.Windows.Forms.RadioButton()
        Me.optBalanceN_2 = New System.Windows.Forms.RadioButton()
        Me.lblComptesNonAffectés = New System.Windows.Forms.Label()
        Me.tblyPnlGrilles = New System.Windows.Forms.TableLayoutPanel()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.lblBalanceTraitée = New System.Windows.Forms.Label()
        Me.dtgvBalance = New System.Windows.Forms.DataGridView()
        Me.dtgvBalanceTraitée = New System.Windows.Forms.DataGridView()
        Me.Tooltip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tblyPnlGlobal.SuspendLayout()
        Me.tblyPnlDéclaration.SuspendLayout()
        CType(Me.picDeclarationError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDeclarationGood, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblyPnlBoutons.SuspendLayout()
        Me.tblyPnlAnnées.SuspendLayout()
        Me.tblyPnlGrilles.SuspendLayout()
        CType(Me.dtgvBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgvBalanceTraitée, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblyPnlGlobal
        '
        Me.tblyPnlGlobal.ColumnCount = 1
        Me.tblyPnlGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlDéclaration, 0, 0)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlBoutons, 0, 1)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlAnnées, 0, 2)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlGrilles, 0, 3)
        Me.tblyPnlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGlobal.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnlGlobal.Name = "tblyPnlGlobal"
        Me.tblyPnlGlobal.RowCount = 4
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Size = New System.Drawing.Size(900, 560)
        Me.tblyPnlGlobal.TabIndex = 0
        '
        'tblyPnlDéclaration
        '
        Me.tblyPnlDéclaration.ColumnCount = 12
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblyPnlDéclaration.Controls.Add(Me.lblDéclaration, 0, 0)
        Me.tblyPnlDéclaration.Controls.Add(Me.picDeclarationError, 2, 0)
        Me.tblyPnlDéclaration.Controls.Add(Me.picDeclarationGood, 3, 0)
        Me.tblyPnlDéclaration.Controls.Add(Me.txtNumDéclar, 5, 0)
        Me.tblyPnlDéclaration.Controls.Add(Me.btnRechercheDéclar, 7, 0)
        Me.tblyPnlDéclaration.Controls.Add(Me.cmbTypeDépôt, 9, 0)
        Me.tblyPnlDéclaration.Controls.Add(Me.cmbNatureDépôt, 11, 0)
        Me.tblyPnlDéclaration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlDéclaration.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlDéclaration.Name = "tblyPnlDéclaration"
        Me.tblyPnlDéclaration.RowCount = 1
        Me.tblyPnlDéclaration.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlDéclaration.Size = New System.Drawing.Size(994, 30)
        Me.tblyPnlDéclaration.TabIndex = 0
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
        Me.Tooltip1.SetToolTip(Me.txtNumDéclar, "Saisissez le numéro de la déclaration ou appuyez sur F4 pour la choisir.")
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
        'tblyPnlBoutons
        '
        Me.tblyPnlBoutons.ColumnCount = 9
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblyPnlBoutons.Controls.Add(Me.btnAnnuler, 0, 0)
        Me.tblyPnlBoutons.Controls.Add(Me.btnImporter, 2, 0)
        Me.tblyPnlBoutons.Controls.Add(Me.btnComparer, 4, 0)
        Me.tblyPnlBoutons.Controls.Add(Me.btnParamétrer, 6, 0)
        Me.tblyPnlBoutons.Controls.Add(Me.btnDupliquer, 8, 0)
        Me.tblyPnlBoutons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlBoutons.Location = New System.Drawing.Point(3, 39)
        Me.tblyPnlBoutons.Name = "tblyPnlBoutons"
        Me.tblyPnlBoutons.RowCount = 1
        Me.tblyPnlBoutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlBoutons.Size = New System.Drawing.Size(994, 54)
        Me.tblyPnlBoutons.TabIndex = 1
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAnnuler.Name = "btnAnnuler"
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
        Me.btnImporter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnImporter.Name = "btnImporter"
        Me.btnImporter.TabIndex = 52
        Me.btnImporter.Text = "&Importer Balance"
        Me.Tooltip1.SetToolTip(Me.btnImporter, "Collez la balance de l'année choisie depuis Excel : elle remplacera la balance ci-dessous.")
        Me.btnImporter.UseVisualStyleBackColor = True
        '
        'btnComparer
        '
        Me.btnComparer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnComparer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnComparer.Enabled = False
        Me.btnComparer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnComparer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnComparer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnComparer.Name = "btnComparer"
        Me.btnComparer.TabIndex = 53
        Me.btnComparer.Text = "&Comparer N / N-1 / N-2"
        Me.Tooltip1.SetToolTip(Me.btnComparer, "Cliquez ici pour comparer les balances N, N-1 et N-2 de cette déclaration.")
        Me.btnComparer.UseVisualStyleBackColor = True
        '
        'btnParamétrer
        '
        Me.btnParamétrer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnParamétrer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnParamétrer.Enabled = False
        Me.btnParamétrer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnParamétrer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnParamétrer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnParamétrer.Name = "btnParamétrer"
        Me.btnParamétrer.TabIndex = 54
        Me.btnParamétrer.Text = "&Règles d'affectation"
        Me.Tooltip1.SetToolTip(Me.btnParamétrer, "Règles d'affectation du compte choisi dans la balance (ou double-cliquez sur le compte).")
        Me.btnParamétrer.UseVisualStyleBackColor = True
        '
        'btnDupliquer
        '
        Me.btnDupliquer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDupliquer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDupliquer.Enabled = False
        Me.btnDupliquer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnDupliquer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDupliquer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDupliquer.Name = "btnDupliquer"
        Me.btnDupliquer.TabIndex = 55
        Me.btnDupliquer.Text = "&Dupliquer Balance"
        Me.Tooltip1.SetToolTip(Me.btnDupliquer, "Cliquez ici pour reprendre dans l'année choisie la balance d'une autre déclaration.")
        Me.btnDupliquer.UseVisualStyleBackColor = True
        '
        'tblyPnlAnnées
        '
        Me.tblyPnlAnnées.ColumnCount = 4
        Me.tblyPnlAnnées.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.tblyPnlAnnées.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.tblyPnlAnnées.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.tblyPnlAnnées.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlAnnées.Controls.Add(Me.optBalanceN, 0, 0)
        Me.tblyPnlAnnées.Controls.Add(Me.optBalanceN_1, 1, 0)
        Me.tblyPnlAnnées.Controls.Add(Me.optBalanceN_2, 2, 0)
        Me.tblyPnlAnnées.Controls.Add(Me.lblComptesNonAffectés, 3, 0)
        Me.tblyPnlAnnées.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlAnnées.Location = New System.Drawing.Point(3, 99)
        Me.tblyPnlAnnées.Name = "tblyPnlAnnées"
        Me.tblyPnlAnnées.RowCount = 1
        Me.tblyPnlAnnées.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlAnnées.Size = New System.Drawing.Size(994, 26)
        Me.tblyPnlAnnées.TabIndex = 2
        '
        'optBalanceN
        '
        Me.optBalanceN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optBalanceN.ForeColor = System.Drawing.Color.Blue
        Me.optBalanceN.Name = "optBalanceN"
        Me.optBalanceN.TabIndex = 60
        Me.optBalanceN.Text = "Balance N"
        Me.optBalanceN.UseVisualStyleBackColor = True
        '
        'optBalanceN_1
        '
        Me.optBalanceN_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optBalanceN_1.ForeColor = System.Drawing.Color.Blue
        Me.optBalanceN_1.Name = "optBalanceN_1"
        Me.optBalanceN_1.TabIndex = 61
        Me.optBalanceN_1.Text = "Balance N-1"
        Me.optBalanceN_1.UseVisualStyleBackColor = True
        '
        'optBalanceN_2
        '
        Me.optBalanceN_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optBalanceN_2.ForeColor = System.Drawing.Color.Blue
        Me.optBalanceN_2.Name = "optBalanceN_2"
        Me.optBalanceN_2.TabIndex = 62
        Me.optBalanceN_2.Text = "Balance N-2"
        Me.optBalanceN_2.UseVisualStyleBackColor = True
        '
        'lblComptesNonAffectés
        '
        Me.lblComptesNonAffectés.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblComptesNonAffectés.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblComptesNonAffectés.Name = "lblComptesNonAffectés"
        Me.lblComptesNonAffectés.TabIndex = 63
        Me.lblComptesNonAffectés.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblyPnlGrilles
        '
        Me.tblyPnlGrilles.ColumnCount = 2
        Me.tblyPnlGrilles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.tblyPnlGrilles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.tblyPnlGrilles.Controls.Add(Me.lblBalance, 0, 0)
        Me.tblyPnlGrilles.Controls.Add(Me.lblBalanceTraitée, 1, 0)
        Me.tblyPnlGrilles.Controls.Add(Me.dtgvBalance, 0, 1)
        Me.tblyPnlGrilles.Controls.Add(Me.dtgvBalanceTraitée, 1, 1)
        Me.tblyPnlGrilles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGrilles.Location = New System.Drawing.Point(3, 131)
        Me.tblyPnlGrilles.Name = "tblyPnlGrilles"
        Me.tblyPnlGrilles.RowCount = 2
        Me.tblyPnlGrilles.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.tblyPnlGrilles.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGrilles.Size = New System.Drawing.Size(994, 426)
        Me.tblyPnlGrilles.TabIndex = 3
        '
        'lblBalance
        '
        Me.lblBalance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBalance.ForeColor = System.Drawing.Color.Blue
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.TabIndex = 64
        Me.lblBalance.Text = "Balance importée"
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBalanceTraitée
        '
        Me.lblBalanceTraitée.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBalanceTraitée.ForeColor = System.Drawing.Color.Blue
        Me.lblBalanceTraitée.Name = "lblBalanceTraitée"
        Me.lblBalanceTraitée.TabIndex = 65
        Me.lblBalanceTraitée.Text = "Balance affectée aux liasses"
        Me.lblBalanceTraitée.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtgvBalance
        '
        Me.dtgvBalance.AllowUserToAddRows = False
        Me.dtgvBalance.AllowUserToDeleteRows = False
        Me.dtgvBalance.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvBalance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvBalance.Name = "dtgvBalance"
        Me.dtgvBalance.ReadOnly = True
        Me.dtgvBalance.TabIndex = 66
        Me.Tooltip1.SetToolTip(Me.dtgvBalance, "Double-cliquez sur un compte pour voir ou créer ses règles d'affectation.")
        '
        'dtgvBalanceTraitée
        '
        Me.dtgvBalanceTraitée.AllowUserToAddRows = False
        Me.dtgvBalanceTraitée.AllowUserToDeleteRows = False
        Me.dtgvBalanceTraitée.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvBalanceTraitée.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvBalanceTraitée.Name = "dtgvBalanceTraitée"
        Me.dtgvBalanceTraitée.ReadOnly = True
        Me.dtgvBalanceTraitée.TabIndex = 67
        '
        'Tooltip1
        '
        Me.Tooltip1.ForeColor = System.Drawing.Color.Blue
        Me.Tooltip1.IsBalloon = True
        Me.Tooltip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Tooltip1.ToolTipTitle = "BrileVan"
        '
        'frmTraitBalances
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.tblyPnlGlobal)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTraitBalances"
        Me.Text = "Traitement des balances"
        Me.tblyPnlGlobal.ResumeLayout(False)
        Me.tblyPnlDéclaration.ResumeLayout(False)
        Me.tblyPnlDéclaration.PerformLayout()
        CType(Me.picDeclarationError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDeclarationGood, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblyPnlBoutons.ResumeLayout(False)
        Me.tblyPnlAnnées.ResumeLayout(False)
        Me.tblyPnlGrilles.ResumeLayout(False)
        CType(Me.dtgvBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgvBalanceTraitée, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblyPnlGlobal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnlDéclaration As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblDéclaration As System.Windows.Forms.Label
    Friend WithEvents picDeclarationError As System.Windows.Forms.PictureBox
    Friend WithEvents picDeclarationGood As System.Windows.Forms.PictureBox
    Friend WithEvents txtNumDéclar As System.Windows.Forms.TextBox
    Friend WithEvents btnRechercheDéclar As System.Windows.Forms.Button
    Friend WithEvents cmbTypeDépôt As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNatureDépôt As System.Windows.Forms.ComboBox
    Friend WithEvents tblyPnlBoutons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnImporter As System.Windows.Forms.Button
    Friend WithEvents btnComparer As System.Windows.Forms.Button
    Friend WithEvents btnParamétrer As System.Windows.Forms.Button
    Friend WithEvents btnDupliquer As System.Windows.Forms.Button
    Friend WithEvents tblyPnlAnnées As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optBalanceN As System.Windows.Forms.RadioButton
    Friend WithEvents optBalanceN_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optBalanceN_2 As System.Windows.Forms.RadioButton
    Friend WithEvents lblComptesNonAffectés As System.Windows.Forms.Label
    Friend WithEvents tblyPnlGrilles As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents lblBalanceTraitée As System.Windows.Forms.Label
    Friend WithEvents dtgvBalance As System.Windows.Forms.DataGridView
    Friend WithEvents dtgvBalanceTraitée As System.Windows.Forms.DataGridView
    Friend WithEvents Tooltip1 As System.Windows.Forms.ToolTip

End Class
