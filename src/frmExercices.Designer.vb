<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExercices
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExercices))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblExercice = New System.Windows.Forms.Label
        Me.lblDébut = New System.Windows.Forms.Label
        Me.lblFin = New System.Windows.Forms.Label
        Me.txtExercice = New System.Windows.Forms.TextBox
        Me.dtpDébut = New System.Windows.Forms.DateTimePicker
        Me.dtpFin = New System.Windows.Forms.DateTimePicker
        Me.btnValider = New System.Windows.Forms.Button
        Me.btnAnnuler = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.dtgvExercices = New System.Windows.Forms.DataGridView
        Me.ContextMenuGrille = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cntxtGEditer = New System.Windows.Forms.ToolStripMenuItem
        Me.cntxtGSupprimer = New System.Windows.Forms.ToolStripMenuItem
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dtgvExercices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuGrille.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblExercice, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtExercice, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnValider, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDébut, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpDébut, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAnnuler, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFin, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpFin, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnHelp, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dtgvExercices, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(484, 403)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblExercice
        '
        Me.lblExercice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblExercice.Name = "lblExercice"
        Me.lblExercice.Text = "Exercice :"
        Me.lblExercice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDébut
        '
        Me.lblDébut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDébut.Name = "lblDébut"
        Me.lblDébut.Text = "Début :"
        Me.lblDébut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFin
        '
        Me.lblFin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFin.Name = "lblFin"
        Me.lblFin.Text = "Fin :"
        Me.lblFin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExercice
        '
        Me.txtExercice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtExercice.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExercice.ForeColor = System.Drawing.Color.Blue
        Me.txtExercice.MaxLength = 4
        Me.txtExercice.Name = "txtExercice"
        Me.txtExercice.TabIndex = 0
        Me.txtExercice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtpDébut
        '
        Me.dtpDébut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpDébut.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDébut.Name = "dtpDébut"
        Me.dtpDébut.TabIndex = 1
        '
        'dtpFin
        '
        Me.dtpFin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpFin.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFin.Name = "dtpFin"
        Me.dtpFin.TabIndex = 2
        '
        'btnValider
        '
        Me.btnValider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnValider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnValider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnValider.Name = "btnValider"
        Me.btnValider.TabIndex = 3
        Me.btnValider.Text = "&Ajouter"
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.TabIndex = 4
        Me.btnAnnuler.Text = "&Quitter"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.BackgroundImage = Global.BrileVan.My.Resources.Resources._0_0__371_
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.TabIndex = 5
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'dtgvExercices
        '
        Me.dtgvExercices.AllowUserToAddRows = False
        Me.dtgvExercices.AllowUserToDeleteRows = False
        Me.dtgvExercices.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableLayoutPanel1.SetColumnSpan(Me.dtgvExercices, 5)
        Me.dtgvExercices.ContextMenuStrip = Me.ContextMenuGrille
        Me.dtgvExercices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvExercices.Name = "dtgvExercices"
        Me.dtgvExercices.ReadOnly = True
        Me.dtgvExercices.TabIndex = 6
        '
        'ContextMenuGrille
        '
        Me.ContextMenuGrille.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuGrille.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cntxtGEditer, Me.cntxtGSupprimer})
        Me.ContextMenuGrille.Name = "ContextMenuGrille"
        '
        'cntxtGEditer
        '
        Me.cntxtGEditer.Name = "cntxtGEditer"
        Me.cntxtGEditer.Text = "Editer"
        '
        'cntxtGSupprimer
        '
        Me.cntxtGSupprimer.Name = "cntxtGSupprimer"
        Me.cntxtGSupprimer.ShortcutKeys = CType((System.Windows.Forms.Keys.F6 Or System.Windows.Forms.Keys.Shift), System.Windows.Forms.Keys)
        Me.cntxtGSupprimer.Text = "Supprimer"
        '
        'frmExercices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 403)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmExercices"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Gestion des exercices"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dtgvExercices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuGrille.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblExercice As System.Windows.Forms.Label
    Friend WithEvents lblDébut As System.Windows.Forms.Label
    Friend WithEvents lblFin As System.Windows.Forms.Label
    Friend WithEvents txtExercice As System.Windows.Forms.TextBox
    Friend WithEvents dtpDébut As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents dtgvExercices As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuGrille As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cntxtGEditer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntxtGSupprimer As System.Windows.Forms.ToolStripMenuItem
End Class
