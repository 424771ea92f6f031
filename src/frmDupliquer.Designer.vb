<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDupliquer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDupliquer))
        Me.tblyPnlGlobal = New System.Windows.Forms.TableLayoutPanel
        Me.tblyPnlAnne_N_N_1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmbAnnéeDestination = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbAnnéeSource = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tblyPnlDéclaration = New System.Windows.Forms.TableLayoutPanel
        Me.txtNatureDépôt = New System.Windows.Forms.TextBox
        Me.txtTypeDépôt = New System.Windows.Forms.TextBox
        Me.cmbDéclaration = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tblyPnlLigneDossier = New System.Windows.Forms.TableLayoutPanel
        Me.cmbDossiersSource = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDossierLibellé = New System.Windows.Forms.TextBox
        Me.tblyPnlLigneBoutons = New System.Windows.Forms.TableLayoutPanel
        Me.btnAnnuler = New System.Windows.Forms.Button
        Me.btnValider = New System.Windows.Forms.Button
        Me.tblyPnlLigneAnnexe = New System.Windows.Forms.TableLayoutPanel
        Me.cmbExerciceSource = New System.Windows.Forms.ComboBox
        Me.lblTrimestreSource = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.tblyPnlGlobal.SuspendLayout()
        Me.tblyPnlAnne_N_N_1.SuspendLayout()
        Me.tblyPnlDéclaration.SuspendLayout()
        Me.tblyPnlLigneDossier.SuspendLayout()
        Me.tblyPnlLigneBoutons.SuspendLayout()
        Me.tblyPnlLigneAnnexe.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblyPnlGlobal
        '
        Me.tblyPnlGlobal.ColumnCount = 1
        Me.tblyPnlGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlAnne_N_N_1, 0, 3)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlDéclaration, 0, 2)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlLigneDossier, 0, 0)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlLigneBoutons, 0, 5)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlLigneAnnexe, 0, 1)
        Me.tblyPnlGlobal.Controls.Add(Me.ProgressBar1, 0, 4)
        Me.tblyPnlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGlobal.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnlGlobal.MinimumSize = New System.Drawing.Size(0, 210)
        Me.tblyPnlGlobal.Name = "tblyPnlGlobal"
        Me.tblyPnlGlobal.RowCount = 6
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlGlobal.Size = New System.Drawing.Size(775, 248)
        Me.tblyPnlGlobal.TabIndex = 0
        '
        'tblyPnlAnne_N_N_1
        '
        Me.tblyPnlAnne_N_N_1.ColumnCount = 4
        Me.tblyPnlAnne_N_N_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 350.0!))
        Me.tblyPnlAnne_N_N_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblyPnlAnne_N_N_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlAnne_N_N_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblyPnlAnne_N_N_1.Controls.Add(Me.cmbAnnéeDestination, 3, 0)
        Me.tblyPnlAnne_N_N_1.Controls.Add(Me.Label4, 2, 0)
        Me.tblyPnlAnne_N_N_1.Controls.Add(Me.cmbAnnéeSource, 1, 0)
        Me.tblyPnlAnne_N_N_1.Controls.Add(Me.Label3, 0, 0)
        Me.tblyPnlAnne_N_N_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlAnne_N_N_1.Location = New System.Drawing.Point(3, 105)
        Me.tblyPnlAnne_N_N_1.Name = "tblyPnlAnne_N_N_1"
        Me.tblyPnlAnne_N_N_1.RowCount = 1
        Me.tblyPnlAnne_N_N_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlAnne_N_N_1.Size = New System.Drawing.Size(769, 28)
        Me.tblyPnlAnne_N_N_1.TabIndex = 12
        '
        'cmbAnnéeDestination
        '
        Me.cmbAnnéeDestination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAnnéeDestination.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnnéeDestination.FormattingEnabled = True
        Me.cmbAnnéeDestination.Items.AddRange(New Object() {"N", "N_1"})
        Me.cmbAnnéeDestination.Location = New System.Drawing.Point(622, 3)
        Me.cmbAnnéeDestination.Name = "cmbAnnéeDestination"
        Me.cmbAnnéeDestination.Size = New System.Drawing.Size(144, 21)
        Me.cmbAnnéeDestination.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(503, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 28)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Vers l'année :"
        '
        'cmbAnnéeSource
        '
        Me.cmbAnnéeSource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAnnéeSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnnéeSource.FormattingEnabled = True
        Me.cmbAnnéeSource.Items.AddRange(New Object() {"N", "N_1"})
        Me.cmbAnnéeSource.Location = New System.Drawing.Point(353, 3)
        Me.cmbAnnéeSource.Name = "cmbAnnéeSource"
        Me.cmbAnnéeSource.Size = New System.Drawing.Size(144, 21)
        Me.cmbAnnéeSource.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(344, 28)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Importer à partir de l'année :"
        '
        'tblyPnlDéclaration
        '
        Me.tblyPnlDéclaration.ColumnCount = 4
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 350.0!))
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblyPnlDéclaration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlDéclaration.Controls.Add(Me.txtNatureDépôt, 3, 0)
        Me.tblyPnlDéclaration.Controls.Add(Me.txtTypeDépôt, 2, 0)
        Me.tblyPnlDéclaration.Controls.Add(Me.cmbDéclaration, 1, 0)
        Me.tblyPnlDéclaration.Controls.Add(Me.Label2, 0, 0)
        Me.tblyPnlDéclaration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlDéclaration.Location = New System.Drawing.Point(3, 71)
        Me.tblyPnlDéclaration.Name = "tblyPnlDéclaration"
        Me.tblyPnlDéclaration.RowCount = 1
        Me.tblyPnlDéclaration.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlDéclaration.Size = New System.Drawing.Size(769, 28)
        Me.tblyPnlDéclaration.TabIndex = 11
        '
        'txtNatureDépôt
        '
        Me.txtNatureDépôt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNatureDépôt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNatureDépôt.Location = New System.Drawing.Point(653, 3)
        Me.txtNatureDépôt.Name = "txtNatureDépôt"
        Me.txtNatureDépôt.ReadOnly = True
        Me.txtNatureDépôt.Size = New System.Drawing.Size(113, 20)
        Me.txtNatureDépôt.TabIndex = 5
        '
        'txtTypeDépôt
        '
        Me.txtTypeDépôt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTypeDépôt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTypeDépôt.Location = New System.Drawing.Point(503, 3)
        Me.txtTypeDépôt.Name = "txtTypeDépôt"
        Me.txtTypeDépôt.ReadOnly = True
        Me.txtTypeDépôt.Size = New System.Drawing.Size(144, 20)
        Me.txtTypeDépôt.TabIndex = 4
        '
        'cmbDéclaration
        '
        Me.cmbDéclaration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbDéclaration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDéclaration.FormattingEnabled = True
        Me.cmbDéclaration.Location = New System.Drawing.Point(353, 3)
        Me.cmbDéclaration.Name = "cmbDéclaration"
        Me.cmbDéclaration.Size = New System.Drawing.Size(144, 21)
        Me.cmbDéclaration.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(344, 28)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Choisissez la déclaration Source :"
        '
        'tblyPnlLigneDossier
        '
        Me.tblyPnlLigneDossier.ColumnCount = 3
        Me.tblyPnlLigneDossier.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 350.0!))
        Me.tblyPnlLigneDossier.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblyPnlLigneDossier.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneDossier.Controls.Add(Me.cmbDossiersSource, 1, 0)
        Me.tblyPnlLigneDossier.Controls.Add(Me.Label1, 0, 0)
        Me.tblyPnlLigneDossier.Controls.Add(Me.txtDossierLibellé, 2, 0)
        Me.tblyPnlLigneDossier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlLigneDossier.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlLigneDossier.Name = "tblyPnlLigneDossier"
        Me.tblyPnlLigneDossier.RowCount = 1
        Me.tblyPnlLigneDossier.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneDossier.Size = New System.Drawing.Size(769, 28)
        Me.tblyPnlLigneDossier.TabIndex = 10
        '
        'cmbDossiersSource
        '
        Me.cmbDossiersSource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbDossiersSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDossiersSource.FormattingEnabled = True
        Me.cmbDossiersSource.Location = New System.Drawing.Point(353, 3)
        Me.cmbDossiersSource.Name = "cmbDossiersSource"
        Me.cmbDossiersSource.Size = New System.Drawing.Size(144, 21)
        Me.cmbDossiersSource.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(344, 28)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Choisissez le dossier Source :"
        '
        'txtDossierLibellé
        '
        Me.txtDossierLibellé.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDossierLibellé.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDossierLibellé.Location = New System.Drawing.Point(503, 3)
        Me.txtDossierLibellé.Name = "txtDossierLibellé"
        Me.txtDossierLibellé.ReadOnly = True
        Me.txtDossierLibellé.Size = New System.Drawing.Size(263, 20)
        Me.txtDossierLibellé.TabIndex = 3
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
        Me.tblyPnlLigneBoutons.Controls.Add(Me.btnAnnuler, 1, 0)
        Me.tblyPnlLigneBoutons.Controls.Add(Me.btnValider, 3, 0)
        Me.tblyPnlLigneBoutons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlLigneBoutons.Location = New System.Drawing.Point(3, 191)
        Me.tblyPnlLigneBoutons.Name = "tblyPnlLigneBoutons"
        Me.tblyPnlLigneBoutons.RowCount = 1
        Me.tblyPnlLigneBoutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneBoutons.Size = New System.Drawing.Size(769, 54)
        Me.tblyPnlLigneBoutons.TabIndex = 5
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Location = New System.Drawing.Point(527, 3)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(114, 48)
        Me.btnAnnuler.TabIndex = 12
        Me.btnAnnuler.Text = "&Quitter"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnValider
        '
        Me.btnValider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnValider.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnValider.Location = New System.Drawing.Point(652, 3)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(114, 48)
        Me.btnValider.TabIndex = 9
        Me.btnValider.Text = "&Importer"
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'tblyPnlLigneAnnexe
        '
        Me.tblyPnlLigneAnnexe.ColumnCount = 4
        Me.tblyPnlLigneAnnexe.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 350.0!))
        Me.tblyPnlLigneAnnexe.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblyPnlLigneAnnexe.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblyPnlLigneAnnexe.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneAnnexe.Controls.Add(Me.cmbExerciceSource, 1, 0)
        Me.tblyPnlLigneAnnexe.Controls.Add(Me.lblTrimestreSource, 0, 0)
        Me.tblyPnlLigneAnnexe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlLigneAnnexe.Location = New System.Drawing.Point(3, 37)
        Me.tblyPnlLigneAnnexe.Name = "tblyPnlLigneAnnexe"
        Me.tblyPnlLigneAnnexe.RowCount = 1
        Me.tblyPnlLigneAnnexe.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneAnnexe.Size = New System.Drawing.Size(769, 28)
        Me.tblyPnlLigneAnnexe.TabIndex = 8
        '
        'cmbExerciceSource
        '
        Me.cmbExerciceSource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbExerciceSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExerciceSource.FormattingEnabled = True
        Me.cmbExerciceSource.Location = New System.Drawing.Point(353, 3)
        Me.cmbExerciceSource.Name = "cmbExerciceSource"
        Me.cmbExerciceSource.Size = New System.Drawing.Size(144, 21)
        Me.cmbExerciceSource.TabIndex = 0
        '
        'lblTrimestreSource
        '
        Me.lblTrimestreSource.AutoSize = True
        Me.lblTrimestreSource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrimestreSource.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrimestreSource.ForeColor = System.Drawing.Color.Blue
        Me.lblTrimestreSource.Location = New System.Drawing.Point(3, 0)
        Me.lblTrimestreSource.Name = "lblTrimestreSource"
        Me.lblTrimestreSource.Size = New System.Drawing.Size(344, 28)
        Me.lblTrimestreSource.TabIndex = 2
        Me.lblTrimestreSource.Text = "Choisissez l'exercice Source :"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 139)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(769, 46)
        Me.ProgressBar1.TabIndex = 9
        '
        'frmDupliquer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(775, 248)
        Me.Controls.Add(Me.tblyPnlGlobal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(800, 315)
        Me.MinimumSize = New System.Drawing.Size(510, 260)
        Me.Name = "frmDupliquer"
        Me.Text = "Dupliquer les données d'une liasse"
        Me.tblyPnlGlobal.ResumeLayout(False)
        Me.tblyPnlAnne_N_N_1.ResumeLayout(False)
        Me.tblyPnlAnne_N_N_1.PerformLayout()
        Me.tblyPnlDéclaration.ResumeLayout(False)
        Me.tblyPnlDéclaration.PerformLayout()
        Me.tblyPnlLigneDossier.ResumeLayout(False)
        Me.tblyPnlLigneDossier.PerformLayout()
        Me.tblyPnlLigneBoutons.ResumeLayout(False)
        Me.tblyPnlLigneAnnexe.ResumeLayout(False)
        Me.tblyPnlLigneAnnexe.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblyPnlGlobal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnlLigneBoutons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents tblyPnlLigneAnnexe As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbExerciceSource As System.Windows.Forms.ComboBox
    Friend WithEvents lblTrimestreSource As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents tblyPnlLigneDossier As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbDossiersSource As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDossierLibellé As System.Windows.Forms.TextBox
    Friend WithEvents tblyPnlDéclaration As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbDéclaration As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNatureDépôt As System.Windows.Forms.TextBox
    Friend WithEvents txtTypeDépôt As System.Windows.Forms.TextBox
    Friend WithEvents tblyPnlAnne_N_N_1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbAnnéeDestination As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbAnnéeSource As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
