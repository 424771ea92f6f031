''' <summary>
''' La page d'actualités de l'éditeur, que LANCER_WEB_MARKETING charge dans wbMarketing avant Show,
''' seulement quand le réseau répond.
''' </summary>
Public Class frmMarketing

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmMarketing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToParent()
    End Sub
End Class
