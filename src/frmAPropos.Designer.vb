<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAPropos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAPropos))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblCode = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblRaison = New System.Windows.Forms.Label
        Me.txtRaison = New System.Windows.Forms.TextBox
        Me.lblActivité = New System.Windows.Forms.Label
        Me.txtActivité = New System.Windows.Forms.TextBox
        Me.lblRue = New System.Windows.Forms.Label
        Me.txtRue = New System.Windows.Forms.TextBox
        Me.lblNuméro = New System.Windows.Forms.Label
        Me.txtNuméro = New System.Windows.Forms.TextBox
        Me.lblCodePostal = New System.Windows.Forms.Label
        Me.txtCodePostal = New System.Windows.Forms.TextBox
        Me.lblVille = New System.Windows.Forms.Label
        Me.txtVille = New System.Windows.Forms.TextBox
        Me.lblMatricule = New System.Windows.Forms.Label
        Me.txtMatricule = New System.Windows.Forms.TextBox
        Me.lblClef = New System.Windows.Forms.Label
        Me.txtClef = New System.Windows.Forms.TextBox
        Me.lblTVA = New System.Windows.Forms.Label
        Me.cmbTVA = New System.Windows.Forms.ComboBox
        Me.lblCatégorie = New System.Windows.Forms.Label
        Me.cmbCatégorie = New System.Windows.Forms.ComboBox
        Me.lblEtablissement = New System.Windows.Forms.Label
        Me.txtEtablissement = New System.Windows.Forms.TextBox
        Me.lblLogo = New System.Windows.Forms.Label
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.lblDécimaux = New System.Windows.Forms.Label
        Me.cmbDécimaux = New System.Windows.Forms.ComboBox
        Me.chkMasquerN_1 = New System.Windows.Forms.CheckBox
        Me.chkMasquerEcart = New System.Windows.Forms.CheckBox
        Me.lblTypeEtats = New System.Windows.Forms.Label
        Me.cmbTypeEtats = New System.Windows.Forms.ComboBox
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnAnnuler = New System.Windows.Forms.Button
        Me.btnValider = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblCode, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCode, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRaison, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRaison, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblActivité, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtActivité, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRue, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRue, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNuméro, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNuméro, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCodePostal, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCodePostal, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblVille, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtVille, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMatricule, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMatricule, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lblClef, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtClef, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTVA, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbTVA, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCatégorie, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbCatégorie, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEtablissement, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEtablissement, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLogo, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.picLogo, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDécimaux, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbDécimaux, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.chkMasquerN_1, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.chkMasquerEcart, 1, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTypeEtats, 0, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbTypeEtats, 1, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.btnHelp, 0, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAnnuler, 2, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.btnValider, 3, 18)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 19
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(640, 672)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblCode
        '
        Me.lblCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Text = "Code dossier :"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCode
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtCode, 3)
        Me.txtCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCode.MaxLength = 10
        Me.txtCode.Name = "txtCode"
        Me.txtCode.TabIndex = 0
        '
        'lblRaison
        '
        Me.lblRaison.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRaison.Name = "lblRaison"
        Me.lblRaison.Text = "Raison sociale :"
        Me.lblRaison.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRaison
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtRaison, 3)
        Me.txtRaison.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRaison.Name = "txtRaison"
        Me.txtRaison.TabIndex = 1
        '
        'lblActivité
        '
        Me.lblActivité.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblActivité.Name = "lblActivité"
        Me.lblActivité.Text = "Activité :"
        Me.lblActivité.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtActivité
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtActivité, 3)
        Me.txtActivité.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtActivité.Name = "txtActivité"
        Me.txtActivité.TabIndex = 2
        '
        'lblRue
        '
        Me.lblRue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRue.Name = "lblRue"
        Me.lblRue.Text = "Rue :"
        Me.lblRue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRue
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtRue, 3)
        Me.txtRue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRue.Name = "txtRue"
        Me.txtRue.TabIndex = 3
        '
        'lblNuméro
        '
        Me.lblNuméro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNuméro.Name = "lblNuméro"
        Me.lblNuméro.Text = "Numéro :"
        Me.lblNuméro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNuméro
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtNuméro, 3)
        Me.txtNuméro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNuméro.Name = "txtNuméro"
        Me.txtNuméro.TabIndex = 4
        '
        'lblCodePostal
        '
        Me.lblCodePostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCodePostal.Name = "lblCodePostal"
        Me.lblCodePostal.Text = "Code postal :"
        Me.lblCodePostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodePostal
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtCodePostal, 3)
        Me.txtCodePostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCodePostal.Name = "txtCodePostal"
        Me.txtCodePostal.TabIndex = 5
        '
        'lblVille
        '
        Me.lblVille.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVille.Name = "lblVille"
        Me.lblVille.Text = "Ville :"
        Me.lblVille.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVille
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtVille, 3)
        Me.txtVille.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtVille.Name = "txtVille"
        Me.txtVille.TabIndex = 6
        '
        'lblMatricule
        '
        Me.lblMatricule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMatricule.Name = "lblMatricule"
        Me.lblMatricule.Text = "Matricule fiscal :"
        Me.lblMatricule.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMatricule
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtMatricule, 3)
        Me.txtMatricule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMatricule.MaxLength = 7
        Me.txtMatricule.Name = "txtMatricule"
        Me.txtMatricule.TabIndex = 7
        '
        'lblClef
        '
        Me.lblClef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblClef.Name = "lblClef"
        Me.lblClef.Text = "Clef :"
        Me.lblClef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtClef
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtClef, 3)
        Me.txtClef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtClef.MaxLength = 1
        Me.txtClef.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtClef.Name = "txtClef"
        Me.txtClef.TabIndex = 8
        '
        'lblTVA
        '
        Me.lblTVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTVA.Name = "lblTVA"
        Me.lblTVA.Text = "Code TVA :"
        Me.lblTVA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbTVA
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbTVA, 3)
        Me.cmbTVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTVA.FormattingEnabled = True
        Me.cmbTVA.Items.AddRange(New Object() {"A", "P", "B", "D", "N"})
        Me.cmbTVA.Name = "cmbTVA"
        Me.cmbTVA.TabIndex = 9
        '
        'lblCatégorie
        '
        Me.lblCatégorie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCatégorie.Name = "lblCatégorie"
        Me.lblCatégorie.Text = "Catégorie :"
        Me.lblCatégorie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbCatégorie
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbCatégorie, 3)
        Me.cmbCatégorie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCatégorie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCatégorie.FormattingEnabled = True
        Me.cmbCatégorie.Items.AddRange(New Object() {"M", "P", "C", "N", "E"})
        Me.cmbCatégorie.Name = "cmbCatégorie"
        Me.cmbCatégorie.TabIndex = 10
        '
        'lblEtablissement
        '
        Me.lblEtablissement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEtablissement.Name = "lblEtablissement"
        Me.lblEtablissement.Text = "Etab. secondaire :"
        Me.lblEtablissement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEtablissement
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtEtablissement, 3)
        Me.txtEtablissement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEtablissement.MaxLength = 3
        Me.txtEtablissement.Name = "txtEtablissement"
        Me.txtEtablissement.TabIndex = 11
        '
        'lblLogo
        '
        Me.lblLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLogo.Name = "lblLogo"
        Me.lblLogo.Text = "Logo :"
        Me.lblLogo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picLogo
        '
        Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picLogo.Dock = System.Windows.Forms.DockStyle.Left
        Me.picLogo.Size = New System.Drawing.Size(150, 74)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.Name = "picLogo"
        Me.picLogo.TabIndex = 12
        '
        'lblDécimaux
        '
        Me.lblDécimaux.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDécimaux.Name = "lblDécimaux"
        Me.lblDécimaux.Text = "Nbre décimales :"
        Me.lblDécimaux.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbDécimaux
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbDécimaux, 3)
        Me.cmbDécimaux.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbDécimaux.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDécimaux.FormattingEnabled = True
        Me.cmbDécimaux.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cmbDécimaux.Name = "cmbDécimaux"
        Me.cmbDécimaux.TabIndex = 13
        '
        'chkMasquerN_1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkMasquerN_1, 3)
        Me.chkMasquerN_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMasquerN_1.Name = "chkMasquerN_1"
        Me.chkMasquerN_1.TabIndex = 14
        Me.chkMasquerN_1.Text = "Masquer la colonne N-1 des notes"
        Me.chkMasquerN_1.UseVisualStyleBackColor = True
        '
        'chkMasquerEcart
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkMasquerEcart, 3)
        Me.chkMasquerEcart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMasquerEcart.Name = "chkMasquerEcart"
        Me.chkMasquerEcart.TabIndex = 15
        Me.chkMasquerEcart.Text = "Masquer la colonne des écarts des notes"
        Me.chkMasquerEcart.UseVisualStyleBackColor = True
        '
        'lblTypeEtats
        '
        Me.lblTypeEtats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTypeEtats.Name = "lblTypeEtats"
        Me.lblTypeEtats.Text = "Type des états :"
        Me.lblTypeEtats.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbTypeEtats
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbTypeEtats, 3)
        Me.cmbTypeEtats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTypeEtats.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTypeEtats.FormattingEnabled = True
        Me.cmbTypeEtats.Items.AddRange(New Object() {"", "Définitifs", "Provisoires", "Prévisionnels", "Annuels", "Semestriels", "Trimestriels", "Bimensuels", "Périodiques", "Mensuels"})
        Me.cmbTypeEtats.Name = "cmbTypeEtats"
        Me.cmbTypeEtats.TabIndex = 16
        '
        'btnValider
        '
        Me.btnValider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnValider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnValider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnValider.Name = "btnValider"
        Me.btnValider.TabIndex = 17
        Me.btnValider.Text = "&Valider"
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.TabIndex = 18
        Me.btnAnnuler.Text = "&Annuler"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.BackgroundImage = Global.BrileVan.My.Resources.Resources._0_0__371_
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.TabIndex = 19
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Images (*.png;*.jpg;*.jpeg;*.bmp;*.gif)|*.png;*.jpg;*.jpeg;*.bmp;*.gif"
        Me.OpenFileDialog1.Title = "Choisir le logo"
        '
        'frmAPropos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 672)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmAPropos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Fiche du dossier"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents lblRaison As System.Windows.Forms.Label
    Friend WithEvents txtRaison As System.Windows.Forms.TextBox
    Friend WithEvents lblActivité As System.Windows.Forms.Label
    Friend WithEvents txtActivité As System.Windows.Forms.TextBox
    Friend WithEvents lblRue As System.Windows.Forms.Label
    Friend WithEvents txtRue As System.Windows.Forms.TextBox
    Friend WithEvents lblNuméro As System.Windows.Forms.Label
    Friend WithEvents txtNuméro As System.Windows.Forms.TextBox
    Friend WithEvents lblCodePostal As System.Windows.Forms.Label
    Friend WithEvents txtCodePostal As System.Windows.Forms.TextBox
    Friend WithEvents lblVille As System.Windows.Forms.Label
    Friend WithEvents txtVille As System.Windows.Forms.TextBox
    Friend WithEvents lblMatricule As System.Windows.Forms.Label
    Friend WithEvents txtMatricule As System.Windows.Forms.TextBox
    Friend WithEvents lblClef As System.Windows.Forms.Label
    Friend WithEvents txtClef As System.Windows.Forms.TextBox
    Friend WithEvents lblTVA As System.Windows.Forms.Label
    Friend WithEvents cmbTVA As System.Windows.Forms.ComboBox
    Friend WithEvents lblCatégorie As System.Windows.Forms.Label
    Friend WithEvents cmbCatégorie As System.Windows.Forms.ComboBox
    Friend WithEvents lblEtablissement As System.Windows.Forms.Label
    Friend WithEvents txtEtablissement As System.Windows.Forms.TextBox
    Friend WithEvents lblLogo As System.Windows.Forms.Label
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblDécimaux As System.Windows.Forms.Label
    Friend WithEvents cmbDécimaux As System.Windows.Forms.ComboBox
    Friend WithEvents chkMasquerN_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMasquerEcart As System.Windows.Forms.CheckBox
    Friend WithEvents lblTypeEtats As System.Windows.Forms.Label
    Friend WithEvents cmbTypeEtats As System.Windows.Forms.ComboBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
