''' <summary>
''' Montrée au démarrage d'une version de démonstration : dit comment référencer la licence, avec
''' son numéro, et ouvre la fenêtre de référencement.
''' </summary>
Public Class frmCommentRéférencer

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmCommentRéférencer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        Me.AcceptButton = btnValider
        Me.CancelButton = btnAnnuler
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnValider)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)

        ' Le même numéro que celui du panneau de la fenêtre principale et de frmRéférencement.
        Dim NUMSERIE As Double = System.Math.Abs(NumSerieDisqueDur.RecupIdHdd(Microsoft.VisualBasic.Left(System.Environment.GetCommandLineArgs(0), 3)))
        lblNuméroLicence.Text = "LF" & NUMSERIE
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        frmRéférencement.Show()
        Me.Close()
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub
End Class
