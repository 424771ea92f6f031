Imports System.IO

''' <summary>
''' Lance la mise à jour du programme (bouton de la barre d'outils, visible quand une nouvelle
''' version est publiée).
''' </summary>
Public Class frmLancerMAJ

    ''' <summary>
    ''' Lance le programme de mise à jour que lance aussi le menu ? > Mise à jour, pris dans le dossier
    ''' du programme ; dit qu'il est introuvable s'il n'y est pas. Rend True quand il est lancé.
    ''' </summary>
    Friend Shared Function LANCER_MISE_A_JOUR() As Boolean
        Dim CHEMIN As String = Application.StartupPath & "\" & "Quanelor Update.exe"
        If Not File.Exists(CHEMIN) Then
            MsgBox("Le programme de mise à jour est introuvable :" & vbCrLf & CHEMIN, MsgBoxStyle.Exclamation)
            Return False
        End If
        Try
            Shell("""" & CHEMIN & """", AppWinStyle.NormalFocus)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmLancerMAJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        Me.AcceptButton = btnValider
        Me.CancelButton = btnAnnuler
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnValider)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        If LANCER_MISE_A_JOUR() Then Me.Close()
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub
End Class
