<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTraitBalances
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
        Me.txtNumDéclar = New System.Windows.Forms.TextBox
        Me.cmbTypeDépôt = New System.Windows.Forms.ComboBox
        Me.cmbNatureDépôt = New System.Windows.Forms.ComboBox
        Me.picDeclarationError = New System.Windows.Forms.PictureBox
        Me.picDeclarationGood = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        Me.Controls.Add(Me.txtNumDéclar)
        Me.Controls.Add(Me.cmbTypeDépôt)
        Me.Controls.Add(Me.cmbNatureDépôt)
        Me.Controls.Add(Me.picDeclarationError)
        Me.Controls.Add(Me.picDeclarationGood)
        Me.Name = "frmTraitBalances"
        Me.Text = "Traitement des balances"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtNumDéclar As System.Windows.Forms.TextBox
    Friend WithEvents cmbTypeDépôt As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNatureDépôt As System.Windows.Forms.ComboBox
    Friend WithEvents picDeclarationError As System.Windows.Forms.PictureBox
    Friend WithEvents picDeclarationGood As System.Windows.Forms.PictureBox
End Class
