<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEtatFin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEtatFin))
        Me.crstEtatsFin1 = New BrileVan.crstEtatsFin()
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.crstNotesPresent1 = New BrileVan.crstNotesPresent()
        Me.crstLiasseF60021 = New BrileVan.crstLiasseF6002()
        Me.crstTest1 = New BrileVan.crstTest()
        Me.tblyPnlGlobal = New System.Windows.Forms.TableLayoutPanel()
        Me.lblMessageAuxUsers = New System.Windows.Forms.Label()
        Me.btnRéférencerEF = New System.Windows.Forms.Button()
        Me.crstNotesRubriques1 = New BrileVan.crstNotesRubriques()
        Me.tblyPnlGlobal.SuspendLayout()
        Me.SuspendLayout()
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = 0
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tblyPnlGlobal.SetColumnSpan(Me.CrystalReportViewer1, 2)
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(3, 71)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.ReportSource = Me.crstNotesRubriques1
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(902, 464)
        Me.CrystalReportViewer1.TabIndex = 0
        '
        'tblyPnlGlobal
        '
        Me.tblyPnlGlobal.ColumnCount = 2
        Me.tblyPnlGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlGlobal.Controls.Add(Me.CrystalReportViewer1, 0, 1)
        Me.tblyPnlGlobal.Controls.Add(Me.lblMessageAuxUsers, 0, 0)
        Me.tblyPnlGlobal.Controls.Add(Me.btnRéférencerEF, 1, 0)
        Me.tblyPnlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGlobal.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnlGlobal.Name = "tblyPnlGlobal"
        Me.tblyPnlGlobal.RowCount = 2
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Size = New System.Drawing.Size(908, 538)
        Me.tblyPnlGlobal.TabIndex = 1
        '
        'lblMessageAuxUsers
        '
        Me.lblMessageAuxUsers.AutoSize = True
        Me.lblMessageAuxUsers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMessageAuxUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMessageAuxUsers.Font = New System.Drawing.Font("Book Antiqua", 12.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessageAuxUsers.ForeColor = System.Drawing.Color.Maroon
        Me.lblMessageAuxUsers.Location = New System.Drawing.Point(3, 0)
        Me.lblMessageAuxUsers.Name = "lblMessageAuxUsers"
        Me.lblMessageAuxUsers.Size = New System.Drawing.Size(782, 68)
        Me.lblMessageAuxUsers.TabIndex = 1
        Me.lblMessageAuxUsers.Text = resources.GetString("lblMessageAuxUsers.Text")
        '
        'btnRéférencerEF
        '
        Me.btnRéférencerEF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRéférencerEF.Location = New System.Drawing.Point(791, 3)
        Me.btnRéférencerEF.Name = "btnRéférencerEF"
        Me.btnRéférencerEF.Size = New System.Drawing.Size(114, 62)
        Me.btnRéférencerEF.TabIndex = 2
        Me.btnRéférencerEF.Text = "&Activer Module"
        Me.btnRéférencerEF.UseVisualStyleBackColor = True
        '
        'frmEtatFin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(908, 538)
        Me.Controls.Add(Me.tblyPnlGlobal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEtatFin"
        Me.Text = "Etats Financiers"
        Me.tblyPnlGlobal.ResumeLayout(False)
        Me.tblyPnlGlobal.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents crstEtatsFin1 As crstEtatsFin
    Friend WithEvents crstTest1 As crstTest
    Friend WithEvents crstLiasseF60021 As crstLiasseF6002
    Friend WithEvents crstNotesPresent1 As crstNotesPresent
    Friend WithEvents tblyPnlGlobal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblMessageAuxUsers As System.Windows.Forms.Label
    Friend WithEvents btnRéférencerEF As System.Windows.Forms.Button
    Friend WithEvents crstNotesRubriques1 As BrileVan.crstNotesRubriques
End Class
