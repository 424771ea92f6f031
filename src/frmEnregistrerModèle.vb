''' <summary>
''' Dialog that saves the current declaration as a reusable model: the user types or picks a model
''' ID, the label box follows the database, and confirming writes the model row and then copies data
''' under that ID. On load, the grid lists the editable models of _007_MODELES. Double-clicking a
''' row puts its ID in the ID box, whose TextChanged event looks the ID up and either shows the
''' stored label read-only or clears it for a new model. That event and the label's own TextChanged
''' enable the confirm button only when both boxes hold text. Confirming refuses IDs starting with
''' D, writes the row, clears the model's notes and calls two frmElaborationEF routines with
''' DECLARATION_ID, which is never assigned here, so the caller must set it before showing the form.
''' The DataSet, table and row fields are shared scratch state that each query overwrites.
''' </summary>
Public Class frmEnregistrerModèle
    '###-DATATABLE-### :   DÉCLARATION DES DATATABLES (DTS,DTT,DTR) & DES SQL_COMMAND
    Private DTS_MODELES As DataSet
    Private DTT_MODELES As DataTable : Private DTR_MODELES As DataRow : Private Const TABLE_MODELES As String = "_007_MODELES"
    Private SQL_MODELES As String
    '###-VARIABLES-PUBLIQUES-### :   DÉCLARATION DES VARIABLES PUBLIQUES
    Public DECLARATION_ID As String ' => Identifiant de la déclaration créée par défaut par le programme lors de l'enregistrement d'un dossier.

#Region " ### LOAD ET FONCTION DE CHARGEMENT ### "
    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmEnregistrerModèle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Enter triggers btnValider and Escape triggers btnAnnuler through the Accept and Cancel
        ' buttons.
        Me.MdiParent = frmPrincipal : Me.CenterToParent() : Me.AcceptButton = btnValider : Me.CancelButton = btnAnnuler
        INITIALISER_GRILLE_MODELES(My.Settings.lblPathMDB, TABLE_MODELES, dtgvListeChoix)

        ' Me.Controls lists only direct children, so buttons inside containers are skipped here;
        ' the two dialog buttons are styled explicitly just after.
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Button Then MiseenFormeBouton.MSF_BUTT_DEFAULT(ctl)
        Next
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnValider) : MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        ' Hover handlers are attached only to these two buttons.
        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub
#End Region

#Region " ### PROCÉDURES & FONCTIONS ### "

    Private Sub REMPLIR_LIBELLE_MODELE(_PATH As String, _TABLE As String, _ID As String, _
                                      _CHAMPS_ID As TextBox, _CHAMPS_LIBELLE As TextBox, _BOUTON_ACCEPT As Button)

        ' Doubling single quotes keeps the ID inside the SQL string literal. Models with either
        ' flag set are excluded, so a locked ID returns 0 rows and the form treats it as new,
        ' while AJOUTER_MODIFIER_LIGNE_MODELE refuses it on save.
        SQL_MODELES = " SELECT " & _TABLE & ".* FROM " & _TABLE & " WHERE MODELES_ID LIKE '" & Replace(_ID, "'", "''") & _
                      "' AND MODELES_NON_SUPPRIMABLE = FALSE AND MODELES_NON_MODIFIABLE = FALSE"

        DTS_MODELES = ConnexionBDD.DTS_SQL_PERSONNALISE(_PATH, SQL_MODELES, _TABLE)
        DTT_MODELES = DTS_MODELES.Tables(_TABLE)

        ' Example: typing an ID that exists and is unlocked gives 1 row, so its label is shown
        ' read-only and the button reads "&Modifier"; an unknown ID gives 0 rows, an empty
        ' editable label and "&Ajouter".
        Select Case DTT_MODELES.Rows.Count

            Case 1 'MODÈLE EXISTANT DANS BDD
                DTR_MODELES = DTT_MODELES.Rows(0)
                ' Setting the label text raises txtModèleLibellé.TextChanged, which reruns
                ' VALIDITE_ABSOLUE_ENREGISTREMENT, so the button state follows the filled or
                ' cleared label.
                _CHAMPS_LIBELLE.Text = DTR_MODELES("MODELES_LIBELLE")
                _CHAMPS_LIBELLE.BackColor = Color.FromArgb(255, 255, 192) : _CHAMPS_LIBELLE.ReadOnly = True
                _BOUTON_ACCEPT.Text = "&Modifier"

            Case 0 'MODÈLE NON EXISTANT DANS BDD
                _CHAMPS_LIBELLE.Text = ""
                _CHAMPS_LIBELLE.BackColor = Color.White : _CHAMPS_LIBELLE.ReadOnly = False
                _BOUTON_ACCEPT.Text = "&Ajouter"

            Case Else 'SUPÉRIEUR, IMPOSSIBLE MAIS ON SÉCURISE QUAND MÊME !
                _CHAMPS_LIBELLE.Text = ""
                _CHAMPS_LIBELLE.BackColor = Color.White : _CHAMPS_LIBELLE.ReadOnly = False
                _BOUTON_ACCEPT.Text = "&Ajouter"

        End Select

    End Sub
    Private Sub INITIALISER_GRILLE_MODELES(_PATH As String, _TABLE As String, ByVal _GRILLE As DataGridView)

        ' Only models with both flags False are listed, matching the lookup used while typing an
        ' ID.
        SQL_MODELES = " SELECT " & _TABLE & ".* FROM " & _TABLE & _
                      " WHERE MODELES_NON_SUPPRIMABLE = FALSE AND MODELES_NON_MODIFIABLE = FALSE"
        
        DTS_MODELES = ConnexionBDD.DTS_SQL_PERSONNALISE(_PATH, SQL_MODELES, _TABLE)
        DTT_MODELES = DTS_MODELES.Tables(_TABLE)

        ' Remplir Grille 007:
        Mise_En_forme_Grille.MISE_EN_FORME_GRILLEE(_GRILLE)
        With _GRILLE
            .AutoGenerateColumns = True
            ' The grid keeps this DataSet object. Later queries assign new DataSets to
            ' DTS_MODELES, but they do not rebind the grid, so saving does not refresh the list.
            .DataSource = DTS_MODELES
            .DataMember = _TABLE
        End With

        ' Columns are addressed by position, so this relies on the table's column order: ID first,
        ' label second, then the two flag columns.
        Mise_En_forme_Grille.GESTION_COLONNES(_GRILLE.Columns(0), True, "iD", 110, False, 1) ' iD
        Mise_En_forme_Grille.GESTION_COLONNES(_GRILLE.Columns(1), True, "Libellé", 150, False, 1) ' Libéllé
        Mise_En_forme_Grille.GESTION_COLONNES(_GRILLE.Columns(2), False, "Non Supprimable", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(_GRILLE.Columns(3), False, "Non Modifiable", 70, False, 1)

        _GRILLE.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        _GRILLE.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        _GRILLE.AllowUserToResizeColumns = True
        ' The label column takes the remaining width, and wrapped cells grow the row height.
        _GRILLE.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub
#End Region

#Region " ### ONGLET BOUTON MODIFICATION (DUPLIQUER, MODIFIER, SUPPRIMER,...) ET GESTION DE LA DATAGRID RESPONSABLE DES LISTES DÉROULANTES ### "

    Private Sub btnAnnuler_Click(sender As Object, e As EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub
    Private Sub txtModèleId_TextChanged(sender As Object, e As EventArgs) Handles txtModèleId.TextChanged
        REMPLIR_LIBELLE_MODELE(My.Settings.lblPathMDB, TABLE_MODELES, txtModèleId.Text, txtModèleId, txtModèleLibellé, btnValider)
    End Sub
    ''' <summary>
    ''' This handler and txtModèleId_TextChanged both run for the ID box, and the label lookup's own
    ''' change to the label box triggers this check again.
    ''' </summary>
    Private Sub VALIDITE_ABSOLUE_ENREGISTREMENT() Handles txtModèleLibellé.TextChanged, txtModèleId.TextChanged
        If txtModèleId.Text = "" Or txtModèleLibellé.Text = "" Then
            btnValider.Enabled = False
        Else
            btnValider.Enabled = True
        End If
    End Sub
    Private Sub dtgvListeChoix_DoubleClick(sender As Object, e As EventArgs) Handles dtgvListeChoix.DoubleClick
        Try
            ' Column 0 is the ID column. Setting the text triggers the lookup. The empty Catch
            ' absorbs failures such as there being no current row.
            txtModèleId.Text = dtgvListeChoix.Item(0, dtgvListeChoix.CurrentRow.Index).Value
        Catch
        End Try
    End Sub
    Private Sub btnValider_Click(sender As Object, e As EventArgs) Handles btnValider.Click
        ' UCase makes a lowercase d refused as well. An empty ID never reaches this point because
        ' the button is disabled then.
        If UCase(Microsoft.VisualBasic.Left(txtModèleId.Text, 1)) = "D" Then ' La lettre "D" dans l'iD étant réservé aux modèles de l'éditeur.
            MsgBox("L'iD de votre modèle ne doit pas commencer par 'D' qui est une lettre réservée à l'éditeur.")
            Exit Sub
        End If
        ' Both flags are passed as False, so a saved model stays editable and deletable. Nothing
        ' further runs when the row is refused.
        If Not AJOUTER_MODIFIER_LIGNE_MODELE(My.Settings.lblPathMDB, TABLE_MODELES, txtModèleId.Text, txtModèleLibellé.Text, False, False) Then Exit Sub

        ' Deletes every _000_ID_NOTES row whose NOTE_MOD_ID equals the ID before the duplication
        ' calls below, which receive the same ID.
        ConnexionBDD.SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, "_000_ID_NOTES", "NOTE_MOD_ID", "=", txtModèleId.Text, _
                                                         Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                                                         Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                                                         False, Nothing, Nothing, False)
        ' DECLARATION_ID comes from the public field, and ProgressBar1 is passed to both calls.
        frmElaborationEF.DUPLIQUER_NOTES_007_DECLAR_NOTES_DE_D000(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, DECLARATION_ID, txtModèleId.Text, "2019", "DECL-2019-01", ProgressBar1)
        frmElaborationEF.DUPLIQUER_REFERENTIEL_BASES_DE_DOSSIER(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, DECLARATION_ID, txtModèleId.Text, "2019", "DECL-2019-01", True, True, True, ProgressBar1, "MODELE")

        MsgBox("Le modèle " & txtModèleId.Text & " a été enregistré. Vous pouvez l'utiliser dans vos prochaines élaborations d'états financiers.")

        Me.Close()

    End Sub

#End Region
    Private Function AJOUTER_MODIFIER_LIGNE_MODELE(_PATH As String, _TABLE As String, _MODELE_ID As String, _MODELE_LIBELLE As String, _MODELE_NON_SUPPRIMABLE As Boolean, _MODELE_NON_MODIFIABLE As Boolean) As Boolean

        ' This lookup matches the ID whatever its flags. A single editable match is updated, and both
        ' flags are set to the values passed in; a locked match is refused. Returns True when the row
        ' is written.
        SQL_MODELES = " SELECT " & _TABLE & ".* FROM " & _TABLE & " WHERE MODELES_ID LIKE '" & Replace(_MODELE_ID, "'", "''") & "'"

        DTS_MODELES = ConnexionBDD.DTS_SQL_PERSONNALISE(_PATH, SQL_MODELES, _TABLE)
        DTT_MODELES = DTS_MODELES.Tables(_TABLE)

        ' The ID is matched whatever its flags, so a locked row is detected here and not
        ' overwritten. More than one match is refused rather than picking one.
        Select Case DTT_MODELES.Rows.Count

            Case 1 'LIGNE EXISTE => Modification
                DTR_MODELES = DTT_MODELES.Rows(0)
                If CBool(DTR_MODELES("MODELES_NON_SUPPRIMABLE")) Or CBool(DTR_MODELES("MODELES_NON_MODIFIABLE")) Then
                    MsgBox("Ce modèle est verrouillé. Non enregistré.")
                    Return False
                End If
                ' The ID is written back as typed, and the flags are reset to the passed values.
                DTR_MODELES("MODELES_ID") = _MODELE_ID
                DTR_MODELES("MODELES_LIBELLE") = _MODELE_LIBELLE
                DTR_MODELES("MODELES_NON_SUPPRIMABLE") = _MODELE_NON_SUPPRIMABLE
                DTR_MODELES("MODELES_NON_MODIFIABLE") = _MODELE_NON_MODIFIABLE
                ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(DTR_MODELES, DTS_MODELES, DTT_MODELES, _PATH, _TABLE)

            Case 0 '   LIGNE N'EXISTE PAS => Ajout
                DTR_MODELES = DTT_MODELES.NewRow
                DTR_MODELES("MODELES_ID") = _MODELE_ID
                DTR_MODELES("MODELES_LIBELLE") = _MODELE_LIBELLE
                DTR_MODELES("MODELES_NON_SUPPRIMABLE") = _MODELE_NON_SUPPRIMABLE
                DTR_MODELES("MODELES_NON_MODIFIABLE") = _MODELE_NON_MODIFIABLE
                ConnexionBDD.AJOUTER_ENREGISTREMENT_A_DATASET(DTR_MODELES, DTS_MODELES, DTT_MODELES, _PATH, _TABLE)

            Case Else '  PLUS DE UNE FOIS (DOUBLON) => ERREUR
                MsgBox("Risque de doublons. Non enregistré.")
                Return False

        End Select
        ' Reached only after the update or insert branch has handed the row to ConnexionBDD.
        Return True

    End Function

End Class
