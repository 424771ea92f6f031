''' <summary>
''' Copie la base de données dans le dossier de sauvegarde des réglages. Quand TERMINER vaut True
''' (fermeture de la fenêtre principale, qui s'annule toujours), le programme prend fin après la
''' sauvegarde ; Annuler le laisse ouvert.
''' </summary>
Public Class frmSauvegarde
    Public TERMINER As Boolean

    ''' <summary>
    ''' Fille de la fenêtre principale dès sa création (sous Mono, un MdiParent donné au chargement
    ''' laisse une fenêtre de premier niveau orpheline).
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmSauvegarde_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CenterToParent ne place pas une fenêtre fille sous Mono : elle est centrée ici dans la zone
        ' de travail de la fenêtre principale.
        Me.Location = New Point(Math.Max(0, (Me.Parent.ClientSize.Width - Me.Width) \ 2), Math.Max(0, (Me.Parent.ClientSize.Height - Me.Height) \ 2))
        Me.AcceptButton = Me.btnValider
        Me.CancelButton = Me.btnAnnuler

        Me.txtDossierSauvegarde.Text = My.Settings.lblPathMdbBackupDefaut
        If TERMINER Then Me.btnValider.Text = "&Sauvegarder et quitter"

        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnValider)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        ' La copie porte le nom de la base suivi de la date et de l'heure :
        ' "ALF 2017 - Balance 2024-01-31 17-05-00.alb".
        ' Le nom se lit que le chemin soit écrit avec des \ ou des /.
        Dim NOM As String = IO.Path.GetFileNameWithoutExtension(My.Settings.lblPathMDB.Replace("\"c, IO.Path.DirectorySeparatorChar))
        Dim COPIE As String = My.Settings.lblPathMdbBackupDefaut & NOM & " " & Format(Now, "yyyy-MM-dd HH-mm-ss") & IO.Path.GetExtension(My.Settings.lblPathMDB)
        Try
            IO.Directory.CreateDirectory(My.Settings.lblPathMdbBackupDefaut)
            IO.File.Copy(My.Settings.lblPathMDB, COPIE)
            MsgBox("Base de données sauvegardée dans " & COPIE, vbInformation, My.Application.Info.AssemblyName.ToString)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Application.Info.AssemblyName.ToString)
        End Try
        ' Une sauvegarde manquée n'empêche pas de quitter : la base reste telle quelle.
        If TERMINER Then End
        Me.Close()
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

End Class
