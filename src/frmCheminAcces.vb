''' <summary>
''' Le chemin de la base de données : montre celui des réglages, en fait choisir un autre et
''' l'enregistre ; la prochaine ouverture de dossier lit la nouvelle base.
''' </summary>
Public Class frmCheminAcces

    ''' <summary>
    ''' Fille de la fenêtre principale dès sa création (sous Mono, un MdiParent donné au chargement
    ''' laisse une fenêtre de premier niveau orpheline).
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmCheminAcces_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CenterToParent ne place pas une fenêtre fille sous Mono : elle est centrée ici dans la zone
        ' de travail de la fenêtre principale.
        Me.Location = New Point(Math.Max(0, (Me.Parent.ClientSize.Width - Me.Width) \ 2), Math.Max(0, (Me.Parent.ClientSize.Height - Me.Height) \ 2))
        Me.AcceptButton = Me.btnValider
        Me.CancelButton = Me.btnAnnuler

        Me.txtChemin.Text = My.Settings.lblPathMDB

        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnValider)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub

    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        Me.OpenFileDialog1.FileName = Me.txtChemin.Text
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtChemin.Text = Me.OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        If Not IO.File.Exists(Me.txtChemin.Text) Then
            MsgBox("Le fichier '" & Me.txtChemin.Text & "' est introuvable.", MsgBoxStyle.Critical, My.Application.Info.AssemblyName.ToString)
            Exit Sub
        End If
        My.Settings.lblPathMDB = Me.txtChemin.Text
        My.Settings.Save()
        Me.Close()

        ' Le dossier ouvert était celui de l'ancienne base : il est fermé.
        frmPrincipal.mnuFiFermer_Click(Nothing, Nothing)
        ' Comme au démarrage, la base est dite connectée quand sa table des liasses se lit ;
        ' l'ouverture d'un dossier n'est permise qu'à cette condition.
        Try
            ConnexionBDD.DTS(My.Settings.lblPathMDB, "_004_DETAILS_LIASSES")
            frmPrincipal.TEST_CONNECTE = True
        Catch ex As Exception
            frmPrincipal.TEST_CONNECTE = False
        End Try
        frmPrincipal.tlstrpBtnConnecté.Visible = frmPrincipal.TEST_CONNECTE
        frmPrincipal.tlstrpBtnDéConnecté.Visible = Not frmPrincipal.TEST_CONNECTE
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

End Class
