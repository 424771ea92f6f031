<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRéférencement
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRéférencement))
        Me.btnAnnuler = New System.Windows.Forms.Button
        Me.btnValider = New System.Windows.Forms.Button
        Me.txtCode4 = New System.Windows.Forms.TextBox
        Me.cntxtMnuTextes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SélectionnerToutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CollerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CouperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.txtCode5 = New System.Windows.Forms.TextBox
        Me.txtCode3 = New System.Windows.Forms.TextBox
        Me.txtCode2 = New System.Windows.Forms.TextBox
        Me.txtCode1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblNuméroLicence = New System.Windows.Forms.Label
        Me.lblVotreNumLicence = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbTypeRéférencement = New System.Windows.Forms.ComboBox
        Me.lblApplication = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.txtDescriptif = New System.Windows.Forms.TextBox
        Me.LinkLabSite = New System.Windows.Forms.LinkLabel
        Me.LinkLabMail = New System.Windows.Forms.LinkLabel
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnCopierLicence = New System.Windows.Forms.Button
        Me.cntxtMnuTextes.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Location = New System.Drawing.Point(353, 371)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(106, 38)
        Me.btnAnnuler.TabIndex = 28
        Me.btnAnnuler.Text = "&Quitter"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnValider
        '
        Me.btnValider.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnValider.Location = New System.Drawing.Point(465, 371)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(106, 38)
        Me.btnValider.TabIndex = 27
        Me.btnValider.Text = "&Valider"
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'txtCode4
        '
        Me.txtCode4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode4.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtCode4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode4.Location = New System.Drawing.Point(356, 333)
        Me.txtCode4.MaxLength = 5
        Me.txtCode4.Name = "txtCode4"
        Me.txtCode4.Size = New System.Drawing.Size(100, 26)
        Me.txtCode4.TabIndex = 32
        Me.txtCode4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cntxtMnuTextes
        '
        Me.cntxtMnuTextes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cntxtMnuTextes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SélectionnerToutToolStripMenuItem1, Me.CollerToolStripMenuItem, Me.CopierToolStripMenuItem, Me.CouperToolStripMenuItem})
        Me.cntxtMnuTextes.Name = "ContextMenuGrilleChèque"
        Me.cntxtMnuTextes.Size = New System.Drawing.Size(257, 100)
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
        'txtCode5
        '
        Me.txtCode5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode5.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtCode5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode5.Location = New System.Drawing.Point(469, 333)
        Me.txtCode5.MaxLength = 5
        Me.txtCode5.Name = "txtCode5"
        Me.txtCode5.Size = New System.Drawing.Size(100, 26)
        Me.txtCode5.TabIndex = 33
        Me.txtCode5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCode3
        '
        Me.txtCode3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode3.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtCode3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode3.Location = New System.Drawing.Point(243, 333)
        Me.txtCode3.MaxLength = 5
        Me.txtCode3.Name = "txtCode3"
        Me.txtCode3.Size = New System.Drawing.Size(100, 26)
        Me.txtCode3.TabIndex = 31
        Me.txtCode3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCode2
        '
        Me.txtCode2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode2.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtCode2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode2.Location = New System.Drawing.Point(130, 333)
        Me.txtCode2.MaxLength = 5
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(100, 26)
        Me.txtCode2.TabIndex = 30
        Me.txtCode2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCode1
        '
        Me.txtCode1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode1.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtCode1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode1.Location = New System.Drawing.Point(17, 333)
        Me.txtCode1.MaxLength = 5
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(100, 26)
        Me.txtCode1.TabIndex = 29
        Me.txtCode1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(547, 85)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'lblNuméroLicence
        '
        Me.lblNuméroLicence.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNuméroLicence.Location = New System.Drawing.Point(340, 204)
        Me.lblNuméroLicence.Name = "lblNuméroLicence"
        Me.lblNuméroLicence.Size = New System.Drawing.Size(178, 29)
        Me.lblNuméroLicence.TabIndex = 38
        Me.lblNuméroLicence.Text = "123456789012345"
        Me.lblNuméroLicence.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVotreNumLicence
        '
        Me.lblVotreNumLicence.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVotreNumLicence.Location = New System.Drawing.Point(52, 204)
        Me.lblVotreNumLicence.Name = "lblVotreNumLicence"
        Me.lblVotreNumLicence.Size = New System.Drawing.Size(271, 29)
        Me.lblVotreNumLicence.TabIndex = 37
        Me.lblVotreNumLicence.Text = "Votre numéro de licence est le suivant :"
        Me.lblVotreNumLicence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(52, 233)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(271, 29)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "La version que vous souhaitez obtenir :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbTypeRéférencement
        '
        Me.cmbTypeRéférencement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTypeRéférencement.FormattingEnabled = True
        Me.cmbTypeRéférencement.Location = New System.Drawing.Point(340, 235)
        Me.cmbTypeRéférencement.Name = "cmbTypeRéférencement"
        Me.cmbTypeRéférencement.Size = New System.Drawing.Size(178, 28)
        Me.cmbTypeRéférencement.TabIndex = 40
        '
        'lblApplication
        '
        Me.lblApplication.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApplication.Location = New System.Drawing.Point(101, 22)
        Me.lblApplication.Name = "lblApplication"
        Me.lblApplication.Size = New System.Drawing.Size(390, 29)
        Me.lblApplication.TabIndex = 41
        Me.lblApplication.Text = "Quanelor Rapprochement"
        Me.lblApplication.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(101, 51)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(390, 29)
        Me.lblVersion.TabIndex = 42
        Me.lblVersion.Text = "Version 1.0.0"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDescriptif
        '
        Me.txtDescriptif.BackColor = System.Drawing.Color.White
        Me.txtDescriptif.ForeColor = System.Drawing.Color.Black
        Me.txtDescriptif.Location = New System.Drawing.Point(17, 278)
        Me.txtDescriptif.Multiline = True
        Me.txtDescriptif.Name = "txtDescriptif"
        Me.txtDescriptif.Size = New System.Drawing.Size(554, 49)
        Me.txtDescriptif.TabIndex = 43
        '
        'LinkLabSite
        '
        Me.LinkLabSite.Location = New System.Drawing.Point(12, 421)
        Me.LinkLabSite.Name = "LinkLabSite"
        Me.LinkLabSite.Size = New System.Drawing.Size(119, 30)
        Me.LinkLabSite.TabIndex = 44
        Me.LinkLabSite.TabStop = True
        Me.LinkLabSite.Text = "Notre site web"
        Me.LinkLabSite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabMail
        '
        Me.LinkLabMail.Location = New System.Drawing.Point(326, 421)
        Me.LinkLabMail.Name = "LinkLabMail"
        Me.LinkLabMail.Size = New System.Drawing.Size(245, 30)
        Me.LinkLabMail.TabIndex = 45
        Me.LinkLabMail.TabStop = True
        Me.LinkLabMail.Text = "E-mail : commercial@logiciel.example"
        Me.LinkLabMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnHelp
        '
        Me.btnHelp.BackgroundImage = My.Resources._0_0__371_
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.Location = New System.Drawing.Point(509, 9)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(62, 58)
        Me.btnHelp.TabIndex = 51
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnCopierLicence
        '
        Me.btnCopierLicence.Image = CType(resources.GetObject("btnCopierLicence.Image"), System.Drawing.Image)
        Me.btnCopierLicence.Location = New System.Drawing.Point(524, 206)
        Me.btnCopierLicence.Name = "btnCopierLicence"
        Me.btnCopierLicence.Size = New System.Drawing.Size(51, 57)
        Me.btnCopierLicence.TabIndex = 52
        Me.btnCopierLicence.UseVisualStyleBackColor = True
        '
        'frmRéférencement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(583, 465)
        Me.Controls.Add(Me.btnCopierLicence)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.LinkLabMail)
        Me.Controls.Add(Me.LinkLabSite)
        Me.Controls.Add(Me.txtDescriptif)
        Me.Controls.Add(Me.lblApplication)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.cmbTypeRéférencement)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblVotreNumLicence)
        Me.Controls.Add(Me.lblNuméroLicence)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCode4)
        Me.Controls.Add(Me.txtCode5)
        Me.Controls.Add(Me.txtCode3)
        Me.Controls.Add(Me.txtCode2)
        Me.Controls.Add(Me.txtCode1)
        Me.Controls.Add(Me.btnAnnuler)
        Me.Controls.Add(Me.btnValider)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmRéférencement"
        Me.Text = "Référencement"
        Me.cntxtMnuTextes.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents txtCode4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCode5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCode3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCode2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCode1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblNuméroLicence As System.Windows.Forms.Label
    Friend WithEvents lblVotreNumLicence As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbTypeRéférencement As System.Windows.Forms.ComboBox
    Friend WithEvents lblApplication As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents txtDescriptif As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabSite As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabMail As System.Windows.Forms.LinkLabel
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnCopierLicence As System.Windows.Forms.Button

    Friend WithEvents cntxtMnuTextes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SélectionnerToutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CouperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
