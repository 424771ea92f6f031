''' <summary>
''' Lets the user pick a source model and import one part of it into the current return, then
''' refreshes the lists on frmElaborationEF.
''' </summary>
Public Class frmSourceProposition

    ' Déclaration d'une Table Temporaire
    Private Const TABLE_MODELES As String = "_007_MODELES"
    Private SQL_MODELES As String
    Private DTS_MODELES As DataSet
    Private DTT_MODELES As DataTable
    Private DTR_MODELES As DataRow

    ''' <summary>
    ''' THEME and NUM_DECLARATION must be set by the caller before the form loads. They choose the
    ''' import and the target return.
    ''' </summary>
    Public THEME As String
    Public NUM_DECLARATION As String

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmSourceProposition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' POSITION DE LA MDI DE DEPART
        Me.MdiParent = frmPrincipal

        ' GESTION DES BOUTONS ANNULER ET OK EN CLIC ENTRE ?
        Me.AcceptButton = btnValider
        ' Enter triggers Import and Escape triggers Quit.
        Me.CancelButton = btnAnnuler

        ' Center Frm MDI Parent
        Call Me.CenterToParent()

        ' REMPLISSAGE DES CLES ETRANGERES DE LA LIGNE
        Call Me.REMPLIR_COMBO_MODELES()

        ' Mise en forme des boutons par défaut
        Dim oControl As Object
        For Each oControl In Me.Controls
            If TypeOf oControl Is Button Then
                MiseenFormeBouton.MSF_BUTT_DEFAULT(oControl)
            End If
        Next

        ' MISE EN FORME DES BOUTONS EN EVENEMENT MOUSE MOVE
        AddHandler btnValider.MouseMove, New System.Windows.Forms.MouseEventHandler(AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE)
        AddHandler btnValider.MouseLeave, New System.EventHandler(AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE)

        AddHandler btnAnnuler.MouseMove, New System.Windows.Forms.MouseEventHandler(AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE)
        AddHandler btnAnnuler.MouseLeave, New System.EventHandler(AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE)

        ' POSITION DES BOUTONS
        Call MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE(btnValider, e)
        Call MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE(btnAnnuler, e)

        ' Calling move and then leave leaves each button in its resting style before the pointer
        ' reaches it.
        Call MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE(btnValider, e)
        Call MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE(btnAnnuler, e)
    End Sub

    ' REMPLISSAGE DU COMBOBOX DES VALEURS PRISES
    Private Sub REMPLIR_COMBO_MODELES()
        ' CONNEXION A LA BDD DE PARAMETRE
        SQL_MODELES = "SELECT _007_MODELES.* " & _
                        "FROM _007_MODELES " & _
                        "ORDER BY MODELES_ID ASC"
        DTS_MODELES = ConnexionBDD.DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, SQL_MODELES, TABLE_MODELES)
        DTT_MODELES = DTS_MODELES.Tables.Item(TABLE_MODELES)

        'REMPLISSAGE DES COMBOBOX
        With Me.cmbModèle
            ' DataSource is set before DisplayMember, and the list shows ids ordered by
            ' MODELES_ID.
            .DataSource = DTT_MODELES
            .DisplayMember = "MODELES_ID"
        End With
    End Sub

    Private Sub cmbModèle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbModèle.SelectedIndexChanged
        ' SQL recherchant le MODELE SUR LA LIGNE ACTUELLE
        ' ET CHANGER LE LIBELLE LIE
        Try
            ' Binding the DataSource can raise this event before DisplayMember is set. Errors are
            ' swallowed here, so the label just stays as it was.
            Call REMPLIR_DESIGNATION_MODELE(Me.cmbModèle.Text)
        Catch
        End Try
    End Sub

    Private Sub REMPLIR_DESIGNATION_MODELE(ByVal _DOSSIER As String)

        SQL_MODELES = "SELECT _007_MODELES.* " & _
                        "FROM _007_MODELES " & _
                        "WHERE MODELES_ID LIKE '" & Replace(_DOSSIER, "'", "''") & "'"
        DTS_MODELES = ConnexionBDD.DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, SQL_MODELES, TABLE_MODELES)
        ' Reassigning DTT_MODELES does not rebind the combo, which keeps the table loaded at
        ' startup.
        DTT_MODELES = DTS_MODELES.Tables.Item(TABLE_MODELES)

        ' Only a single matching row fills the label. No row or several rows leave it empty.
        Select Case (DTT_MODELES.Rows.Count)
            Case 1
                DTR_MODELES = DTT_MODELES.Rows(0)
                Me.txtModèleLibellé.Text = DTR_MODELES.Item("MODELES_LIBELLE")
            Case 0
                Me.txtModèleLibellé.Text = ""
            Case Else
                Me.txtModèleLibellé.Text = ""
        End Select
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        ' With no model chosen, nothing is imported and the form stays open.
        If Me.cmbModèle.Text <> "" Then
            Dim RESULTAT_1 As Integer
            Dim RESULTAT_2 As Integer
            ' THEME must match one of these strings exactly. Any other value imports nothing and
            ' still closes the form.
            Select Case Me.THEME
                Case "REFERENTIEL"
                    ' IMPORT COMPLET
                    Call frmElaborationEF.DUPLIQUER_REFERENTIEL_BASES_DE_DOSSIER(My.Settings.lblPathMDB, Me.cmbModèle.Text, "2019", "DECL-2019-01", My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, Me.NUM_DECLARATION, True, False, False, Me.ProgressBar1, "DOSSIER")
                    ' Sédimentaion des principes et Notes
                    Call frmElaborationEF.REMPLIR_GRILLE_LISTE_PRINCIPES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, Me.NUM_DECLARATION, frmElaborationEF.dtgvListePrincipes)
                    frmElaborationEF.txtidNote.Text = frmElaborationEF.PROCHAIN_NUM_PRINCIPE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, frmElaborationEF.txtNumDéclar.Text)
                ' The three flags after NUM_DECLARATION pick which part is duplicated. Each theme
                ' sets exactly one of them to True.
                Case "BASES_MESURES"
                    ' ON AJOUT UNIQUEMENT LES NOTES, LES RELIQUAIS ET LES PRINCIPES
                    Call frmElaborationEF.DUPLIQUER_REFERENTIEL_BASES_DE_DOSSIER(My.Settings.lblPathMDB, Me.cmbModèle.Text, "2019", "DECL-2019-01", My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, Me.NUM_DECLARATION, False, True, False, Me.ProgressBar1, "DOSSIER")
                    ' Sédimentaion des principes et Notes
                    Call frmElaborationEF.REMPLIR_GRILLE_LISTE_PRINCIPES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, Me.NUM_DECLARATION, frmElaborationEF.dtgvListePrincipes)
                    frmElaborationEF.txtidNote.Text = frmElaborationEF.PROCHAIN_NUM_PRINCIPE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, Me.NUM_DECLARATION)
                Case "PRINICPES_ET_BASES"
                    ' ON AJOUTE UNIQUEMENT LES NOTES, RELIQUAT ET LES PRINCIPES
                    RESULTAT_1 = MsgBox("Si vous avez rédigé des paragraphes, ils seront tous remplacés." & Chr(13) & Chr(10) & "Êtes-vous sûrs de vouloir continuer.", MsgBoxStyle.YesNo)
                    ' Answering No skips only the duplication. The principle list and next number
                    ' are refreshed anyway.
                    If RESULTAT_1 = MsgBoxResult.Yes Then
                        Call frmElaborationEF.DUPLIQUER_REFERENTIEL_BASES_DE_DOSSIER(My.Settings.lblPathMDB, Me.cmbModèle.Text, "2019", "DECL-2019-01", My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, Me.NUM_DECLARATION, False, False, True, Me.ProgressBar1, "DOSSIER")
                    End If
                    ' Sédimentaion des principes et Notes
                    Call frmElaborationEF.REMPLIR_GRILLE_LISTE_PRINCIPES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, Me.NUM_DECLARATION, frmElaborationEF.dtgvListePrincipes)
                    frmElaborationEF.txtidNote.Text = frmElaborationEF.PROCHAIN_NUM_PRINCIPE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, Me.NUM_DECLARATION)
                Case "HABILLAGE_NOTES"
                    ' ON RECUPERE SEULEMENT LE DE REFERENCE DES NOTES _D13? ETC...
                    ' GESTION DE LA NATURE CONTROLÉE DE LA DECLARDATION
                    RESULTAT_2 = MsgBox("Si vous avez rédigé des paragraphes, ils seront tous remplacés." & Chr(13) & Chr(10) & "Êtes-vous sûrs de vouloir continuer.", MsgBoxStyle.YesNo)
                    ' Answering No skips the note copy, but the notes grid is still reloaded.
                    If RESULTAT_2 = MsgBoxResult.Yes Then
                        Call frmElaborationEF.DUPLIQUER_NOTES_007_DECLAR_NOTES_DE_D000(My.Settings.lblPathMDB, Me.cmbModèle.Text, "2019", "DECL-2019-01", My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, Me.NUM_DECLARATION, Me.ProgressBar1)
                    Else
                        ' PAS DE TRAITMENENT
                    End If
                    ' Sédimentaion des principes et Notes
                    Call frmElaborationEF.REMPLIR_GRILLE_LISTE_NOTES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, Me.NUM_DECLARATION, frmElaborationEF.dtgvNotes)
                Case Else
                    ' PAS DE TRAITMENENT
            End Select
            ' The form closes after every theme, even when the user declined or nothing was
            ' imported.
            Me.Close()
        Else
            ' PAS DE TRAITMENENT
        End If
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub
End Class
