<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBalancesComparees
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBalancesComparees))
        Me.tblyPnlGlobal = New System.Windows.Forms.TableLayoutPanel
        Me.dtgvBalanceComparée = New System.Windows.Forms.DataGridView
        Me.tblyPnlBoutons = New System.Windows.Forms.TableLayoutPanel
        Me.btnCopierPresse_Papier = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tblyPnlGlobal.SuspendLayout()
        CType(Me.dtgvBalanceComparée, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblyPnlBoutons.SuspendLayout()
        Me.SuspendLayout()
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
        Me.tblyPnlGlobal.Size = New System.Drawing.Size(757, 412)
        Me.tblyPnlGlobal.TabIndex = 0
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
        Me.dtgvBalanceComparée.Size = New System.Drawing.Size(751, 346)
        Me.dtgvBalanceComparée.TabIndex = 26
        '
        'tblyPnlBoutons
        '
        Me.tblyPnlBoutons.ColumnCount = 2
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tblyPnlBoutons.Controls.Add(Me.btnCopierPresse_Papier, 1, 0)
        Me.tblyPnlBoutons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlBoutons.Location = New System.Drawing.Point(3, 355)
        Me.tblyPnlBoutons.Name = "tblyPnlBoutons"
        Me.tblyPnlBoutons.RowCount = 1
        Me.tblyPnlBoutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlBoutons.Size = New System.Drawing.Size(751, 54)
        Me.tblyPnlBoutons.TabIndex = 1
        '
        'btnCopierPresse_Papier
        '
        Me.btnCopierPresse_Papier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCopierPresse_Papier.Location = New System.Drawing.Point(554, 3)
        Me.btnCopierPresse_Papier.Name = "btnCopierPresse_Papier"
        Me.btnCopierPresse_Papier.Size = New System.Drawing.Size(194, 48)
        Me.btnCopierPresse_Papier.TabIndex = 0
        Me.btnCopierPresse_Papier.Text = "Copier au Presse-Papier"
        Me.ToolTip1.SetToolTip(Me.btnCopierPresse_Papier, "Ouvrez Excel avant, puis Cliquez sur bouton. Enfin, allez coller votre balance su" & _
                "r Excel")
        Me.btnCopierPresse_Papier.UseVisualStyleBackColor = True
        '
        'frmBalancesComparees
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 412)
        Me.Controls.Add(Me.tblyPnlGlobal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBalancesComparees"
        Me.Text = "Balance Comparée"
        Me.tblyPnlGlobal.ResumeLayout(False)
        CType(Me.dtgvBalanceComparée, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblyPnlBoutons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblyPnlGlobal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnlBoutons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCopierPresse_Papier As System.Windows.Forms.Button
    Friend WithEvents dtgvBalanceComparée As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
