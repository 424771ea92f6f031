<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMarketing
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
        Me.wbMarketing = New System.Windows.Forms.WebBrowser
        Me.SuspendLayout()
        '
        'wbMarketing
        '
        Me.wbMarketing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbMarketing.Location = New System.Drawing.Point(0, 0)
        Me.wbMarketing.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbMarketing.Name = "wbMarketing"
        Me.wbMarketing.Size = New System.Drawing.Size(700, 500)
        Me.wbMarketing.TabIndex = 0
        '
        'frmMarketing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 500)
        Me.Controls.Add(Me.wbMarketing)
        Me.Name = "frmMarketing"
        Me.Text = "Actualités"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wbMarketing As System.Windows.Forms.WebBrowser
End Class
