<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnregistrerModèle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEnregistrerModèle))
        Me.tblyPnlGlobal = New System.Windows.Forms.TableLayoutPanel
        Me.tblyPnlLigneDossier = New System.Windows.Forms.TableLayoutPanel
        Me.txtModèleId = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtModèleLibellé = New System.Windows.Forms.TextBox
        Me.tblyPnlLigneBoutons = New System.Windows.Forms.TableLayoutPanel
        Me.btnAnnuler = New System.Windows.Forms.Button
        Me.btnValider = New System.Windows.Forms.Button
        Me.dtgvListeChoix = New System.Windows.Forms.DataGridView
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.lblMessageAuxUsers = New System.Windows.Forms.Label
        Me.tblyPnlGlobal.SuspendLayout()
        Me.tblyPnlLigneDossier.SuspendLayout()
        Me.tblyPnlLigneBoutons.SuspendLayout()
        CType(Me.dtgvListeChoix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblyPnlGlobal
        '
        Me.tblyPnlGlobal.ColumnCount = 1
        Me.tblyPnlGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlLigneDossier, 0, 0)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlLigneBoutons, 0, 4)
        Me.tblyPnlGlobal.Controls.Add(Me.dtgvListeChoix, 0, 2)
        Me.tblyPnlGlobal.Controls.Add(Me.ProgressBar1, 0, 3)
        Me.tblyPnlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGlobal.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnlGlobal.Name = "tblyPnlGlobal"
        Me.tblyPnlGlobal.RowCount = 5
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlGlobal.Size = New System.Drawing.Size(726, 286)
        Me.tblyPnlGlobal.TabIndex = 0
        '
        'tblyPnlLigneDossier
        '
        Me.tblyPnlLigneDossier.ColumnCount = 3
        Me.tblyPnlLigneDossier.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblyPnlLigneDossier.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblyPnlLigneDossier.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneDossier.Controls.Add(Me.txtModèleId, 0, 0)
        Me.tblyPnlLigneDossier.Controls.Add(Me.Label1, 0, 0)
        Me.tblyPnlLigneDossier.Controls.Add(Me.txtModèleLibellé, 2, 0)
        Me.tblyPnlLigneDossier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlLigneDossier.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlLigneDossier.Name = "tblyPnlLigneDossier"
        Me.tblyPnlLigneDossier.RowCount = 1
        Me.tblyPnlLigneDossier.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneDossier.Size = New System.Drawing.Size(720, 28)
        Me.tblyPnlLigneDossier.TabIndex = 0
        '
        'txtModèleId
        '
        Me.txtModèleId.BackColor = System.Drawing.Color.White
        Me.txtModèleId.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtModèleId.Location = New System.Drawing.Point(239, 3)
        Me.txtModèleId.Name = "txtModèleId"
        Me.txtModèleId.Size = New System.Drawing.Size(144, 20)
        Me.txtModèleId.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(230, 28)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Choisissez le Modèle Source :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtModèleLibellé
        '
        Me.txtModèleLibellé.BackColor = System.Drawing.Color.White
        Me.txtModèleLibellé.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtModèleLibellé.Location = New System.Drawing.Point(389, 3)
        Me.txtModèleLibellé.Name = "txtModèleLibellé"
        Me.txtModèleLibellé.Size = New System.Drawing.Size(328, 20)
        Me.txtModèleLibellé.TabIndex = 1
        '
        'tblyPnlLigneBoutons
        '
        Me.tblyPnlLigneBoutons.ColumnCount = 4
        Me.tblyPnlLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlLigneBoutons.Controls.Add(Me.lblMessageAuxUsers, 0, 0)
        Me.tblyPnlLigneBoutons.Controls.Add(Me.btnAnnuler, 1, 0)
        Me.tblyPnlLigneBoutons.Controls.Add(Me.btnValider, 3, 0)
        Me.tblyPnlLigneBoutons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlLigneBoutons.Location = New System.Drawing.Point(3, 229)
        Me.tblyPnlLigneBoutons.Name = "tblyPnlLigneBoutons"
        Me.tblyPnlLigneBoutons.RowCount = 1
        Me.tblyPnlLigneBoutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneBoutons.Size = New System.Drawing.Size(720, 54)
        Me.tblyPnlLigneBoutons.TabIndex = 1
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Location = New System.Drawing.Point(478, 3)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(114, 48)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.Text = "&Quitter"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnValider
        '
        Me.btnValider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnValider.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnValider.Location = New System.Drawing.Point(603, 3)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(114, 48)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "&Ajouter"
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'dtgvListeChoix
        '
        Me.dtgvListeChoix.AllowUserToAddRows = False
        Me.dtgvListeChoix.AllowUserToDeleteRows = False
        Me.dtgvListeChoix.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvListeChoix.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvListeChoix.Location = New System.Drawing.Point(3, 52)
        Me.dtgvListeChoix.Name = "dtgvListeChoix"
        Me.dtgvListeChoix.ReadOnly = True
        Me.dtgvListeChoix.Size = New System.Drawing.Size(720, 111)
        Me.dtgvListeChoix.TabIndex = 2
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 169)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(720, 54)
        Me.ProgressBar1.TabIndex = 3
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
        Me.lblMessageAuxUsers.Size = New System.Drawing.Size(469, 54)
        Me.lblMessageAuxUsers.TabIndex = 3
        Me.lblMessageAuxUsers.Text = resources.GetString("lblMessageAuxUsers.Text")
        '
        'frmEnregistrerModèle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(726, 286)
        Me.Controls.Add(Me.tblyPnlGlobal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(800, 460)
        Me.MinimumSize = New System.Drawing.Size(600, 300)
        Me.Name = "frmEnregistrerModèle"
        Me.Text = "Enregistrer en tant que Modèle"
        Me.tblyPnlGlobal.ResumeLayout(False)
        Me.tblyPnlLigneDossier.ResumeLayout(False)
        Me.tblyPnlLigneDossier.PerformLayout()
        Me.tblyPnlLigneBoutons.ResumeLayout(False)
        Me.tblyPnlLigneBoutons.PerformLayout()
        CType(Me.dtgvListeChoix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblyPnlGlobal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnlLigneDossier As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtModèleLibellé As System.Windows.Forms.TextBox
    Friend WithEvents tblyPnlLigneBoutons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtModèleId As System.Windows.Forms.TextBox
    Friend WithEvents dtgvListeChoix As System.Windows.Forms.DataGridView
    Friend WithEvents lblMessageAuxUsers As System.Windows.Forms.Label
End Class
