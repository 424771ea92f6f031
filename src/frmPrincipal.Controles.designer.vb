Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

#Region " Code généré par le Concepteur Windows Form "

    Friend WithEvents menuFeExercice03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice06 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice07 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice08 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice09 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LinkLabSite As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabMail As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblVersionActuelle As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnAfficherMasquer As System.Windows.Forms.Button
    Friend WithEvents mnuReReçuDépôtDeDéclaration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFiCheminDeLaBaseDeDonnées As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrAnnexe7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlstrpSaAnnexe7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuReAnnexe7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblNumLicence As System.Windows.Forms.Label
    Friend WithEvents mnuFiUtilaireDeSauvegarde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFiChangerMotDePasse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrLiasse6004Ref As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTrImportBalance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator

#End Region

End Class
