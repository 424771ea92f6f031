''' <summary>
''' Les exercices du dossier ouvert (_002_EXERCICES) : liste, ajout, modification des bornes et
''' suppression. Le menu des exercices de la fenêtre principale les montre quand le dossier est de
''' nouveau choisi.
''' </summary>
Public Class frmExercices
    Private Const TABLE_EXERCICES = "_002_EXERCICES"
    Private DTS_EXERCICES As DataSet

    ''' <summary>
    ''' Fille de la fenêtre principale dès sa création (sous Mono, un MdiParent donné au chargement
    ''' laisse une fenêtre de premier niveau orpheline).
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmExercices_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CenterToParent ne place pas une fenêtre fille sous Mono : elle est centrée ici dans la zone
        ' de travail de la fenêtre principale.
        Me.Location = New Point(Math.Max(0, (Me.Parent.ClientSize.Width - Me.Width) \ 2), Math.Max(0, (Me.Parent.ClientSize.Height - Me.Height) \ 2))
        Me.AcceptButton = Me.btnValider
        Me.CancelButton = Me.btnAnnuler

        Mise_En_forme_Grille.MISE_EN_FORME_GRILLEE(Me.dtgvExercices)
        PROPOSER_EXERCICE()

        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnValider)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub

    ''' <summary>
    ''' Recharge la grille des exercices du dossier et propose l'année qui suit le dernier (l'année
    ''' en cours quand il n'y en a aucun).
    ''' </summary>
    Private Sub PROPOSER_EXERCICE()
        Dim DTT_EXERCICES As DataTable
        Me.DTS_EXERCICES = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE_EXERCICES, "EXE_DOSSIER", "=", My.Settings.lblCodeDossier)
        With Me.dtgvExercices
            .AutoGenerateColumns = True
            .DataSource = Me.DTS_EXERCICES
            .DataMember = TABLE_EXERCICES
        End With
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvExercices.Columns(0), False, "Dossier", 70, False)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvExercices.Columns(1), True, "Exercice", 100, False, 2)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvExercices.Columns(2), True, "Début", 130, False, 2)
        Mise_En_forme_Grille.GESTION_COLONNES(dtgvExercices.Columns(3), True, "Fin", 130, False, 2)
        dtgvExercices.Columns(2).DefaultCellStyle.Format = "dd/MM/yyyy"
        dtgvExercices.Columns(3).DefaultCellStyle.Format = "dd/MM/yyyy"

        DTT_EXERCICES = Me.DTS_EXERCICES.Tables(TABLE_EXERCICES)
        If DTT_EXERCICES.Rows.Count = 0 Then
            Me.txtExercice.Text = Year(Now)
        Else
            ' Les lignes viennent dans l'ordre de la clef : la dernière est l'exercice le plus récent.
            Me.txtExercice.Text = Val(DTT_EXERCICES.Rows(DTT_EXERCICES.Rows.Count - 1).Item("EXE_EXERCICE")) + 1
        End If
    End Sub

    Private Sub txtExercice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExercice.TextChanged
        ' Une année saisie prend les bornes par défaut, du 01/01 au 31/12.
        If Me.txtExercice.Text Like "[12]###" Then
            Me.dtpDébut.Value = New Date(CInt(Me.txtExercice.Text), 1, 1)
            Me.dtpFin.Value = New Date(CInt(Me.txtExercice.Text), 12, 31)
        End If
    End Sub

    ''' <summary>
    ''' Ajoute l'exercice saisi, ou enregistre les nouvelles bornes d'un exercice qui existe déjà.
    ''' </summary>
    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        Dim DTS_EXERCICE As DataSet
        Dim DTT_EXERCICE As DataTable
        Dim DTR_EXERCICE As DataRow

        If Not Me.txtExercice.Text Like "[12]###" Then
            MsgBox("L'exercice est une année de quatre chiffres : 2016, 2017, ...", vbExclamation, My.Application.Info.AssemblyName.ToString)
            Exit Sub
        End If
        If Me.dtpFin.Value.Date < Me.dtpDébut.Value.Date Then
            MsgBox("La fin de l'exercice précède son début.", vbExclamation, My.Application.Info.AssemblyName.ToString)
            Exit Sub
        End If

        DTS_EXERCICE = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE_EXERCICES, "EXE_DOSSIER", "=", My.Settings.lblCodeDossier, "EXE_EXERCICE", "=", Me.txtExercice.Text)
        DTT_EXERCICE = DTS_EXERCICE.Tables(TABLE_EXERCICES)
        If DTT_EXERCICE.Rows.Count = 0 Then
            DTR_EXERCICE = DTT_EXERCICE.NewRow
            DTR_EXERCICE.Item("EXE_DOSSIER") = My.Settings.lblCodeDossier
            DTR_EXERCICE.Item("EXE_EXERCICE") = Me.txtExercice.Text
        Else
            DTR_EXERCICE = DTT_EXERCICE.Rows(0)
        End If
        DTR_EXERCICE.Item("EXE_DEBUT") = Me.dtpDébut.Value.Date
        DTR_EXERCICE.Item("EXE_FIN") = Me.dtpFin.Value.Date

        If DTR_EXERCICE.RowState = DataRowState.Detached Then
            ConnexionBDD.AJOUTER_ENREGISTREMENT_A_DATASET(DTR_EXERCICE, DTS_EXERCICE, DTT_EXERCICE, My.Settings.lblPathMDB, TABLE_EXERCICES)
            MsgBox("Exercice " & Me.txtExercice.Text & " ajouté avec succès. Il apparaîtra dans le menu Fenêtres à la prochaine ouverture du dossier.", vbInformation, My.Application.Info.AssemblyName.ToString)
        Else
            ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(DTR_EXERCICE, DTS_EXERCICE, DTT_EXERCICE, My.Settings.lblPathMDB, TABLE_EXERCICES)
        End If
        PROPOSER_EXERCICE()
    End Sub

    Private Sub dtgvExercices_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgvExercices.DoubleClick
        ' L'exercice de la ligne passe dans les champs, où ses bornes se modifient puis se valident.
        If Me.dtgvExercices.CurrentRow Is Nothing Then Exit Sub
        With Me.dtgvExercices.CurrentRow
            Me.txtExercice.Text = .Cells(1).Value
            Me.dtpDébut.Value = .Cells(2).Value
            Me.dtpFin.Value = .Cells(3).Value
        End With
    End Sub

    Private Sub cntxtGEditer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtGEditer.Click
        dtgvExercices_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub cntxtGSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtGSupprimer.Click
        Dim EXERCICE As String
        If Me.dtgvExercices.CurrentRow Is Nothing Then Exit Sub
        EXERCICE = Me.dtgvExercices.Item(1, Me.dtgvExercices.CurrentRow.Index).Value
        If MsgBox("Vous êtes sur le point de supprimer l'exercice " & EXERCICE & ". Voulez-vous continuer?", MsgBoxStyle.YesNo) = vbYes Then
            ConnexionBDD.SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, TABLE_EXERCICES, "EXE_DOSSIER", "=", My.Settings.lblCodeDossier, "EXE_EXERCICE", "=", EXERCICE)
            PROPOSER_EXERCICE()
        End If
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmVideoHelp.THEME = "EXERCICE"
        frmVideoHelp.Show()
    End Sub

End Class
