Imports System.IO

''' <summary>
''' Installation d'un utilitaire livré avec le programme : l'appelant donne UTILITAIRE ("CRYSTAL",
''' "TEAMVIEWER" ou "ANYDESK") avant Show ; le programme d'installation est pris dans le dossier du
''' programme, là où sont aussi ses programmes de mise à jour.
''' </summary>
Public Class frmCrystal

    Private _UTILITAIRE As String
    Private NOM_UTILITAIRE As String
    Private PROGRAMME_INSTALLATION As String

    ''' <summary>
    ''' Donner l'utilitaire met aussi la fenêtre à jour, même déjà ouverte pour un autre.
    ''' </summary>
    Public Property UTILITAIRE() As String
        Get
            Return _UTILITAIRE
        End Get
        Set(ByVal value As String)
            _UTILITAIRE = value
            Select Case value
                Case "CRYSTAL"
                    NOM_UTILITAIRE = "Crystal Reports"
                    PROGRAMME_INSTALLATION = "CRRedist2008_x86.msi"
                    lblMessage.Text = "Crystal Reports est nécessaire à l'aperçu, à l'impression et à l'export des états. Il n'est pas installé sur ce poste."
                Case "TEAMVIEWER"
                    NOM_UTILITAIRE = "TeamViewer"
                    PROGRAMME_INSTALLATION = "TeamViewer_Setup.exe"
                    lblMessage.Text = "TeamViewer permet à notre assistance de prendre la main sur votre poste, à votre demande."
                Case "ANYDESK"
                    NOM_UTILITAIRE = "AnyDesk"
                    PROGRAMME_INSTALLATION = "AnyDesk.exe"
                    lblMessage.Text = "AnyDesk permet à notre assistance de prendre la main sur votre poste, à votre demande."
            End Select
            lblUtilitaire.Text = NOM_UTILITAIRE
            Me.Text = "Installation de " & NOM_UTILITAIRE
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmCrystal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        Me.AcceptButton = btnValider
        Me.CancelButton = btnAnnuler
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnValider)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        Dim CHEMIN As String = Application.StartupPath & "\" & PROGRAMME_INSTALLATION
        If Not File.Exists(CHEMIN) Then
            MsgBox("Le programme d'installation de " & NOM_UTILITAIRE & " est introuvable :" & vbCrLf & CHEMIN, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            Process.Start(CHEMIN)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub
End Class
