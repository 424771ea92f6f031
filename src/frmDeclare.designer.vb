<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeclare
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeclare))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.dtgvListeChoix = New System.Windows.Forms.DataGridView
        Me.ContextMenuGrilleChèque = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cntxtGEditer = New System.Windows.Forms.ToolStripMenuItem
        Me.cntxtGSupprimer = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SélectionnerToutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnValider = New System.Windows.Forms.Button
        Me.btnAnnuler = New System.Windows.Forms.Button
        Me.txtNumOrdre = New System.Windows.Forms.TextBox
        Me.cmbTypeDépôt = New System.Windows.Forms.ComboBox
        Me.cmbNatureDépôt = New System.Windows.Forms.ComboBox
        Me.btnHelp = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dtgvListeChoix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuGrilleChèque.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.dtgvListeChoix, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnValider, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAnnuler, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNumOrdre, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbTypeDépôt, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbNatureDépôt, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnHelp, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.MinimumSize = New System.Drawing.Size(391, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(484, 403)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'dtgvListeChoix
        '
        Me.dtgvListeChoix.AllowUserToAddRows = False
        Me.dtgvListeChoix.AllowUserToDeleteRows = False
        Me.dtgvListeChoix.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableLayoutPanel1.SetColumnSpan(Me.dtgvListeChoix, 6)
        Me.dtgvListeChoix.ContextMenuStrip = Me.ContextMenuGrilleChèque
        Me.dtgvListeChoix.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvListeChoix.Location = New System.Drawing.Point(3, 88)
        Me.dtgvListeChoix.Name = "dtgvListeChoix"
        Me.dtgvListeChoix.ReadOnly = True
        Me.TableLayoutPanel1.SetRowSpan(Me.dtgvListeChoix, 3)
        Me.dtgvListeChoix.Size = New System.Drawing.Size(478, 312)
        Me.dtgvListeChoix.TabIndex = 20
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
        Me.cntxtGSupprimer.ShortcutKeys = CType((System.Windows.Forms.Keys.F6 Or System.Windows.Forms.Keys.Shift), System.Windows.Forms.Keys)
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
        '
        'SélectionnerToutToolStripMenuItem
        '
        Me.SélectionnerToutToolStripMenuItem.Name = "SélectionnerToutToolStripMenuItem"
        Me.SélectionnerToutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SélectionnerToutToolStripMenuItem.Size = New System.Drawing.Size(252, 24)
        Me.SélectionnerToutToolStripMenuItem.Text = "&Sélectionner tout"
        '
        'btnValider
        '
        Me.btnValider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnValider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnValider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnValider.Location = New System.Drawing.Point(363, 5)
        Me.btnValider.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(117, 30)
        Me.btnValider.TabIndex = 19
        Me.btnValider.Text = "&Valider"
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Location = New System.Drawing.Point(363, 50)
        Me.btnAnnuler.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(117, 30)
        Me.btnAnnuler.TabIndex = 8
        Me.btnAnnuler.Text = "&Quitter"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'txtNumOrdre
        '
        Me.txtNumOrdre.BackColor = System.Drawing.Color.White
        Me.txtNumOrdre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNumOrdre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumOrdre.ForeColor = System.Drawing.Color.Blue
        Me.txtNumOrdre.Location = New System.Drawing.Point(8, 3)
        Me.txtNumOrdre.MaxLength = 12
        Me.txtNumOrdre.Name = "txtNumOrdre"
        Me.txtNumOrdre.ReadOnly = True
        Me.txtNumOrdre.Size = New System.Drawing.Size(154, 26)
        Me.txtNumOrdre.TabIndex = 21
        Me.txtNumOrdre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbTypeDépôt
        '
        Me.cmbTypeDépôt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTypeDépôt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTypeDépôt.FormattingEnabled = True
        Me.cmbTypeDépôt.Items.AddRange(New Object() {"0 - Spontané", "1 - Rectification", "2 - Régularisation"})
        Me.cmbTypeDépôt.Location = New System.Drawing.Point(173, 3)
        Me.cmbTypeDépôt.Name = "cmbTypeDépôt"
        Me.cmbTypeDépôt.Size = New System.Drawing.Size(154, 28)
        Me.cmbTypeDépôt.TabIndex = 22
        '
        'cmbNatureDépôt
        '
        Me.cmbNatureDépôt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbNatureDépôt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNatureDépôt.FormattingEnabled = True
        Me.cmbNatureDépôt.Items.AddRange(New Object() {"D - Définitif", "P - Provisoire"})
        Me.cmbNatureDépôt.Location = New System.Drawing.Point(173, 48)
        Me.cmbNatureDépôt.Name = "cmbNatureDépôt"
        Me.cmbNatureDépôt.Size = New System.Drawing.Size(154, 28)
        Me.cmbNatureDépôt.TabIndex = 23
        '
        'btnHelp
        '
        Me.btnHelp.BackgroundImage = Global.BrileVan.My.Resources.Resources._0_0__371_
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelp.Location = New System.Drawing.Point(8, 48)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(154, 34)
        Me.btnHelp.TabIndex = 24
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'frmDeclare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 403)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimumSize = New System.Drawing.Size(500, 39)
        Me.Name = "frmDeclare"
        Me.Text = "Gestion des dépôts d'Etats Financiers"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dtgvListeChoix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuGrilleChèque.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dtgvListeChoix As System.Windows.Forms.DataGridView
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents txtNumOrdre As System.Windows.Forms.TextBox
    Friend WithEvents cmbTypeDépôt As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNatureDépôt As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuGrilleChèque As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cntxtGEditer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntxtGSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SélectionnerToutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnHelp As System.Windows.Forms.Button
End Class
