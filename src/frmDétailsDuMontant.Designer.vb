<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDétailsDuMontant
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDétailsDuMontant))
        Me.dtgvBalanceComparée = New System.Windows.Forms.DataGridView
        Me.btnCopierPresse_Papier = New System.Windows.Forms.Button
        Me.tblyPnlGlobal = New System.Windows.Forms.TableLayoutPanel
        Me.tblyPnlBoutons = New System.Windows.Forms.TableLayoutPanel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnQuitter = New System.Windows.Forms.Button
        CType(Me.dtgvBalanceComparée, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblyPnlGlobal.SuspendLayout()
        Me.tblyPnlBoutons.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtgvBalanceComparée
        '
        Me.dtgvBalanceComparée.AllowUserToAddRows = False
        Me.dtgvBalanceComparée.AllowUserToDeleteRows = False
        Me.dtgvBalanceComparée.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvBalanceComparée.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvBalanceComparée.Location = New System.Drawing.Point(3, 3)
        Me.dtgvBalanceComparée.Name = "dtgvBalanceComparée"
        Me.dtgvBalanceComparée.ReadOnly = True
        Me.dtgvBalanceComparée.Size = New System.Drawing.Size(673, 139)
        Me.dtgvBalanceComparée.TabIndex = 26
        '
        'btnCopierPresse_Papier
        '
        Me.btnCopierPresse_Papier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCopierPresse_Papier.Location = New System.Drawing.Point(526, 3)
        Me.btnCopierPresse_Papier.Name = "btnCopierPresse_Papier"
        Me.btnCopierPresse_Papier.Size = New System.Drawing.Size(144, 48)
        Me.btnCopierPresse_Papier.TabIndex = 0
        Me.btnCopierPresse_Papier.Text = "Copier au Presse-Papier"
        Me.ToolTip1.SetToolTip(Me.btnCopierPresse_Papier, "Ouvrez Excel avant, puis Cliquez sur bouton. Enfin, allez coller votre balance sur" & _
                " Excel")
        Me.btnCopierPresse_Papier.UseVisualStyleBackColor = True
        '
        'tblyPnlGlobal
        '
        Me.tblyPnlGlobal.ColumnCount = 1
        Me.tblyPnlGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Controls.Add(Me.dtgvBalanceComparée, 0, 0)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlBoutons, 0, 1)
        Me.tblyPnlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGlobal.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnlGlobal.Name = "tblyPnlGlobal"
        Me.tblyPnlGlobal.RowCount = 2
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlGlobal.Size = New System.Drawing.Size(679, 205)
        Me.tblyPnlGlobal.TabIndex = 1
        '
        'tblyPnlBoutons
        '
        Me.tblyPnlBoutons.ColumnCount = 3
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblyPnlBoutons.Controls.Add(Me.btnCopierPresse_Papier, 2, 0)
        Me.tblyPnlBoutons.Controls.Add(Me.btnQuitter, 1, 0)
        Me.tblyPnlBoutons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlBoutons.Location = New System.Drawing.Point(3, 148)
        Me.tblyPnlBoutons.Name = "tblyPnlBoutons"
        Me.tblyPnlBoutons.RowCount = 1
        Me.tblyPnlBoutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlBoutons.Size = New System.Drawing.Size(673, 54)
        Me.tblyPnlBoutons.TabIndex = 1
        '
        'btnQuitter
        '
        Me.btnQuitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnQuitter.Location = New System.Drawing.Point(376, 3)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(144, 48)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "&Quitter"
        Me.btnQuitter.UseVisualStyleBackColor = True
        '
        'frmDétailsDuMontant
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(679, 205)
        Me.Controls.Add(Me.tblyPnlGlobal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDétailsDuMontant"
        Me.Text = "Détails du Montant à partir de Balance"
        CType(Me.dtgvBalanceComparée, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblyPnlGlobal.ResumeLayout(False)
        Me.tblyPnlBoutons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtgvBalanceComparée As System.Windows.Forms.DataGridView
    Friend WithEvents btnCopierPresse_Papier As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tblyPnlGlobal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnlBoutons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnQuitter As System.Windows.Forms.Button
End Class
