''' <summary>
''' Maintains the declaration records of one dossier and one exercice, both taken from the
''' application settings, in the table named by TABLE_DECLARATION. On load the grid is bound to that
''' filtered table, and txtNumOrdre gets the next number of the form "DECL-&lt;exercice&gt;-NN".
''' Every change to txtNumOrdre runs a lookup that switches btnValider between "&amp;Ajouter" and
''' "&amp;Modifier" and btnAnnuler between "&amp;Quitter" and "&amp;Annuler". The click handlers
''' branch on those captions, so the captions hold the form's mode. Each write goes through
''' ConnexionBDD, then the form reloads DTS_DECLARATION, rebinds the grid and reapplies the column
''' layout by position.
''' </summary>
Public Class frmDeclare
    ''' <summary>
    ''' Used as the table name in every ConnexionBDD query and as the grid's DataMember, so both
    ''' must name the same table.
    ''' </summary>
    Private Const TABLE_DECLARATION = "_003_DECLARATIONS"
    ''' <summary>
    ''' Replaced by a new DataSet on every reload. txtNumOrdre_TextChanged also sets it to a result
    ''' filtered on one DECL_ID, so after typing it may no longer be the set the grid is bound to.
    ''' </summary>
    Private DTS_DECLARATION As DataSet
    ''' <summary>
    ''' Field initializers run before the constructor body calls InitializeComponent, so this can
    ''' only pick up whatever dtgvListeChoix holds at that point. The load handler assigns it again
    ''' once the controls exist.
    ''' </summary>
    Public GRILLE_DECLARE As DataGridView = Me.dtgvListeChoix

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmDeclare_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmPrincipal
        Me.CenterToParent()
        ' Enter and Escape go through the same caption-driven handlers as the mouse clicks, so the
        ' keyboard follows the current mode.
        Me.AcceptButton = Me.btnValider
        Me.CancelButton = Me.btnAnnuler

        Dim DTT_DECLARE As DataTable
        Dim XCODE_EXERCICE As String = My.Settings.lblExercice_En_Cours

        ' Each criterion is a field, operator and value triple, so only rows of the current
        ' dossier and exercice are loaded.
        DTS_DECLARATION = ConnexionBDD.DTS(My.Settings.lblPathMDB, Me.TABLE_DECLARATION, "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours)
        Me.GRILLE_DECLARE = Me.dtgvListeChoix
        Mise_En_forme_Grille.MISE_EN_FORME_GRILLEE(Me.GRILLE_DECLARE)
        With Me.GRILLE_DECLARE
            .AutoGenerateColumns = True
            .DataSource = Me.DTS_DECLARATION
            .DataMember = Me.TABLE_DECLARATION
        End With
        ' Must come after binding, because AutoGenerateColumns creates the columns from the table
        ' schema, and the layout addresses them by index.
        APPLIQUER_COLONNES_DECLARE()


        With Me.DTS_DECLARATION
            DTT_DECLARE = .Tables(Me.TABLE_DECLARATION)

        End With
        ' A count minus one below zero means an empty table. Otherwise the last two characters of
        ' the last row's DECL_ID are converted implicitly to a number and incremented, then padded
        ' to two digits. For example, "-07" gives 8, then "008", then "08". A value of "99" gives
        ' 100, and Right keeps "00".
        Select Case DTT_DECLARE.Rows.Count - 1
            Case Is < 0
                ' Assigning Text fires txtNumOrdre_TextChanged, which queries this number and sets
                ' both button captions.
                txtNumOrdre.Text = "DECL-" & XCODE_EXERCICE & "-01"
            Case Else
                Dim XDECL As Long = Microsoft.VisualBasic.Right(DTT_DECLARE.Rows.Item(DTT_DECLARE.Rows.Count - 1).Item("DECL_ID"), 2) + 1
                Me.txtNumOrdre.Text = "DECL-" & XCODE_EXERCICE & "-" & Microsoft.VisualBasic.Right("00" & XDECL, 2)

        End Select
        ' Assumes each combo has at least one item; index 0 on an empty combo throws.
        Me.cmbTypeDépôt.SelectedIndex = 0
        Me.cmbNatureDépôt.SelectedIndex = 0
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnValider)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        ' The shared hover handlers come from MiseenFormeBouton; the same pair is attached to both
        ' buttons.
        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        Dim DTR_DECLARE As DataRow
        Dim DTT_DECLARE As DataTable
        Dim XCODE_EXERCICEN As String = My.Settings.lblExercice_En_Cours
        Dim XDECL As Long
        Dim DTT_DECLARE_MAJ As DataTable
        ' The caption was set by txtNumOrdre_TextChanged, so this choice depends on whether the
        ' current number already exists.
        Select Case Me.btnValider.Text
            Case "&Ajouter"
                '0 - Spontané
                '1 - Rectification
                '2 - Régularisation
                Me.DTS_DECLARATION.Clear()
                ' Loads the table without a filter, only to obtain a schema for NewRow and a table
                ' to pass to the insert helper.
                Me.DTS_DECLARATION = ConnexionBDD.DTS(My.Settings.lblPathMDB, Me.TABLE_DECLARATION)
                With Me.DTS_DECLARATION
                    DTT_DECLARE = .Tables(Me.TABLE_DECLARATION)
                    DTR_DECLARE = .Tables(Me.TABLE_DECLARATION).NewRow
                    DTR_DECLARE.Item("DECL_DOSSIER") = My.Settings.lblCodeDossier
                    DTR_DECLARE.Item("DECL_EXERCICE") = My.Settings.lblExercice_En_Cours
                    DTR_DECLARE.Item("DECL_ID") = Me.txtNumOrdre.Text
                    ' The combos are stored crossed: the nature combo goes into DECL_TYPE_ACTE and
                    ' the type combo into DECL_NATURE_ACTE. txtNumOrdre_TextChanged reads them
                    ' back crossed the same way, so a record shows the same choices when reloaded.
                    DTR_DECLARE.Item("DECL_TYPE_ACTE") = Me.cmbNatureDépôt.Text
                    DTR_DECLARE.Item("DECL_NATURE_ACTE") = Me.cmbTypeDépôt.Text
                    ConnexionBDD.AJOUTER_ENREGISTREMENT_A_DATASET(DTR_DECLARE, Me.DTS_DECLARATION, DTT_DECLARE, My.Settings.lblPathMDB, Me.TABLE_DECLARATION)
                End With

                ' Reloads with the dossier and exercice filter so the grid shows the new row
                ' beside the existing ones.
                Me.DTS_DECLARATION = ConnexionBDD.DTS(My.Settings.lblPathMDB, Me.TABLE_DECLARATION, "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours)
                Mise_En_forme_Grille.MISE_EN_FORME_GRILLEE(Me.GRILLE_DECLARE)
                With Me.GRILLE_DECLARE
                    .AutoGenerateColumns = True
                    .DataSource = Me.DTS_DECLARATION
                    .DataMember = Me.TABLE_DECLARATION
                End With
                ' The next number comes from the number just saved, not from the table. For
                ' example, "-03" gives "-04", which is not yet stored, so TextChanged leaves the
                ' form in "&Ajouter" mode.
                XDECL = Microsoft.VisualBasic.Right(Me.txtNumOrdre.Text, 2) + 1
                Me.txtNumOrdre.Text = "DECL-" & XCODE_EXERCICEN & "-" & Microsoft.VisualBasic.Right("00" & XDECL, 2)
                ' After an insert the grid holds at least one row, so the last index is valid
                ' here.
                Me.GRILLE_DECLARE.Rows.Item(Me.GRILLE_DECLARE.Rows.Count - 1).Selected = True
                Me.GRILLE_DECLARE.FirstDisplayedScrollingRowIndex = Me.GRILLE_DECLARE.Rows.Count - 1
                MsgBox("Acte de déclaration initialisé avec succès.", vbInformation, My.Application.Info.AssemblyName.ToString)
                ' The form closes right after a successful add, so the new number set above is not
                ' seen by the user.
                Me.Close()

            Case "&Modifier"


                '0 - Spontané
                '1 - Rectification
                '2 - Régularisation
                Me.DTS_DECLARATION.Clear()
                ' The extra DECL_ID criterion should return the single record. Rows(0) relies on
                ' TextChanged having found it when it set the "&Modifier" caption.
                Me.DTS_DECLARATION = ConnexionBDD.DTS(My.Settings.lblPathMDB, Me.TABLE_DECLARATION, "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DECL_ID", "=", Me.txtNumOrdre.Text)
                With Me.DTS_DECLARATION
                    DTT_DECLARE_MAJ = .Tables(Me.TABLE_DECLARATION)
                    DTR_DECLARE = .Tables(Me.TABLE_DECLARATION).Rows(0)

                    DTR_DECLARE.Item("DECL_DOSSIER") = My.Settings.lblCodeDossier
                    DTR_DECLARE.Item("DECL_EXERCICE") = My.Settings.lblExercice_En_Cours
                    ' Writes back the same DECL_ID the filter matched; the key is not changed by
                    ' an edit.
                    DTR_DECLARE.Item("DECL_ID") = Me.txtNumOrdre.Text
                    DTR_DECLARE.Item("DECL_TYPE_ACTE") = Me.cmbNatureDépôt.Text
                    DTR_DECLARE.Item("DECL_NATURE_ACTE") = Me.cmbTypeDépôt.Text

                    ' DTT_DECLARE_MAJ is the filtered one-row table, so the helper only has to
                    ' save the changed row.
                    ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(DTR_DECLARE, Me.DTS_DECLARATION, DTT_DECLARE_MAJ, My.Settings.lblPathMDB, Me.TABLE_DECLARATION)
                End With
                Me.DTS_DECLARATION = ConnexionBDD.DTS(My.Settings.lblPathMDB, Me.TABLE_DECLARATION, "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours)
                Mise_En_forme_Grille.MISE_EN_FORME_GRILLEE(Me.GRILLE_DECLARE)
                With Me.GRILLE_DECLARE
                    .AutoGenerateColumns = True
                    .DataSource = Me.DTS_DECLARATION
                    .DataMember = Me.TABLE_DECLARATION
                End With
                APPLIQUER_COLONNES_DECLARE()
                With Me.DTS_DECLARATION
                    DTT_DECLARE = .Tables(Me.TABLE_DECLARATION)

                End With
                ' Proposing the next free number fires TextChanged, which finds no record and
                ' returns the buttons to "&Ajouter" and "&Quitter".
                Select Case DTT_DECLARE.Rows.Count - 1
                    Case Is < 0
                        txtNumOrdre.Text = "DECL-" & XCODE_EXERCICEN & "-01"
                    Case Else
                        XDECL = Microsoft.VisualBasic.Right(DTT_DECLARE.Rows.Item(DTT_DECLARE.Rows.Count - 1).Item("DECL_ID"), 2) + 1
                        Me.txtNumOrdre.Text = "DECL-" & XCODE_EXERCICEN & "-" & Microsoft.VisualBasic.Right("00" & XDECL, 2)

                End Select
                ' Throws if the grid is empty.
                Me.GRILLE_DECLARE.Rows.Item(Me.GRILLE_DECLARE.Rows.Count - 1).Selected = True
                Me.GRILLE_DECLARE.FirstDisplayedScrollingRowIndex = Me.GRILLE_DECLARE.Rows.Count - 1


        End Select
    End Sub

    ''' <summary>
    ''' Runs on every change of the text, including each keystroke and each assignment made by other
    ''' handlers, and each run is a database query. A miss selects add mode; a hit loads the stored
    ''' choices into the combos and selects modify mode.
    ''' </summary>
    Private Sub txtNumOrdre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumOrdre.TextChanged
        Dim DTR As DataRow
        Dim DTT As DataTable
        Me.DTS_DECLARATION = ConnexionBDD.DTS(My.Settings.lblPathMDB, Me.TABLE_DECLARATION, "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DECL_ID", "=", Me.txtNumOrdre.Text)
        With Me.DTS_DECLARATION
            DTT = .Tables(Me.TABLE_DECLARATION)
            Select Case DTT.Rows.Count - 1
                Case Is < 0
                    Me.btnValider.Text = "&Ajouter"
                    Me.btnAnnuler.Text = "&Quitter"
                Case Else
                    DTR = DTT.Rows(0)
                    cmbTypeDépôt.Text = DTR.Item("DECL_NATURE_ACTE")
                    cmbNatureDépôt.Text = DTR.Item("DECL_TYPE_ACTE")
                    Me.btnValider.Text = "&Modifier"
                    Me.btnAnnuler.Text = "&Annuler"
            End Select

        End With

    End Sub

    Private Sub cntxtGEditer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtGEditer.Click
        ' Passes Nothing for both arguments, which the double-click handler does not read.
        dtgvListeChoix_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub dtgvListeChoix_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgvListeChoix.DoubleClick
        Try
            ' Column 2 holds DECL_ID ("Num. Dépôt"). Assigning it fires TextChanged, which loads
            ' the record and selects modify mode. Any failure, such as having no current row, is
            ' ignored.
            Me.txtNumOrdre.Text = Me.GRILLE_DECLARE.Item(2, Me.GRILLE_DECLARE.CurrentRow.Index).Value
        Catch
        End Try
    End Sub

    Private Sub cntxtGSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtGSupprimer.Click
        Dim XBUFF_LIG As String
        Dim XMSGBOX_DELETE As Integer
        Dim DTT As DataTable
        Dim XBUILD_INDEX As Integer
        Dim XI As Integer
        Dim XCODE_EXERCICEN As String = My.Settings.lblExercice_En_Cours
        Dim XDECL As Long
        Try
            If Me.GRILLE_DECLARE.SelectedRows.Count > 0 Then
                XMSGBOX_DELETE = MsgBox("Vous êtes sur le point de supprimer toute la sélection. Voulez-vous continuer?", MsgBoxStyle.YesNo)
                If XMSGBOX_DELETE = vbYes Then
                    ' Walks the selection from its end. Each delete is issued to the database by
                    ' dossier, exercice and DECL_ID, while the grid itself is only rebound after
                    ' the loop.
                    For XI = Me.GRILLE_DECLARE.SelectedRows.Count - 1 To 0 Step -1
                        ' Rows that are selected but hidden are skipped.
                        If Me.GRILLE_DECLARE.SelectedRows.Item(XI).Visible = True Then
                            XBUILD_INDEX = Me.GRILLE_DECLARE.SelectedRows.Item(XI).Index
                            XBUFF_LIG = Me.GRILLE_DECLARE.Item(2, XBUILD_INDEX).Value
                            ConnexionBDD.SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, Me.TABLE_DECLARATION, "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DECL_ID", "=", XBUFF_LIG)
                        End If
                    Next
                End If
            End If
            ' The reload and the renumbering below also run when nothing was selected or the user
            ' answered No.
            Me.DTS_DECLARATION = ConnexionBDD.DTS(My.Settings.lblPathMDB, Me.TABLE_DECLARATION, "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours)
            Mise_En_forme_Grille.MISE_EN_FORME_GRILLEE(Me.GRILLE_DECLARE)
            With Me.GRILLE_DECLARE
                .AutoGenerateColumns = True
                .DataSource = Me.DTS_DECLARATION
                .DataMember = Me.TABLE_DECLARATION
            End With
            APPLIQUER_COLONNES_DECLARE()
            With Me.DTS_DECLARATION
                DTT = .Tables(Me.TABLE_DECLARATION)

            End With
            ' Same next-number rule as on load. Rows removed from the end free their numbers
            ' again.
            Select Case DTT.Rows.Count - 1
                Case Is < 0
                    txtNumOrdre.Text = "DECL-" & XCODE_EXERCICEN & "-01"
                Case Else
                    XDECL = Microsoft.VisualBasic.Right(DTT.Rows.Item(DTT.Rows.Count - 1).Item("DECL_ID"), 2) + 1
                    Me.txtNumOrdre.Text = "DECL-" & XCODE_EXERCICEN & "-" & Microsoft.VisualBasic.Right("00" & XDECL, 2)

            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub SélectionnerToutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SélectionnerToutToolStripMenuItem.Click
        Dim ROW As DataGridViewRow
        Try
            ' MultiSelect is turned on first, because with it off, selecting a row deselects the
            ' previous one.
            Me.GRILLE_DECLARE.MultiSelect = True
            For Each ROW In Me.GRILLE_DECLARE.Rows
                ROW.Selected = True
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Dim DTT_DECLARE As DataTable
        Dim XDECL As Long

        With Me
            ' "&Quitter" closes the form. Any other caption means a stored record is on screen,
            ' and its edits are dropped by moving to the next free number.
            Select Case .btnAnnuler.Text
                Case "&Quitter"
                    Me.Close()
                Case Else
                    Me.DTS_DECLARATION = ConnexionBDD.DTS(My.Settings.lblPathMDB, Me.TABLE_DECLARATION, "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours)

                    With Me.DTS_DECLARATION
                        DTT_DECLARE = .Tables(Me.TABLE_DECLARATION)

                    End With

                    Select Case DTT_DECLARE.Rows.Count - 1
                        Case Is < 0
                            ' This assignment fires TextChanged, which finds no record and
                            ' restores "&Ajouter".
                            Me.txtNumOrdre.Text = "DECL-" & My.Settings.lblExercice_En_Cours & "-01"
                        Case Else
                            XDECL = Microsoft.VisualBasic.Right(DTT_DECLARE.Rows.Item(DTT_DECLARE.Rows.Count - 1).Item("DECL_ID"), 2) + 1
                            Me.txtNumOrdre.Text = "DECL-" & My.Settings.lblExercice_En_Cours & "-" & Microsoft.VisualBasic.Right("00" & XDECL, 2)

                    End Select
                    ' TextChanged already sets this caption when the number is new; it is set
                    ' again here as well.
                    Me.btnAnnuler.Text = "&Quitter"
            End Select

        End With

    End Sub
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' THEME is set before Show, so the help form opens on the declaration topic.
        frmVideoHelp.THEME = "DECLARE"
        frmVideoHelp.Show()
    End Sub

    ''' <summary>
    ''' Addresses the columns by position and needs at least 13 of them in the table's schema order.
    ''' Only columns 2 to 4 get True as the second argument.
    ''' </summary>
    Private Sub APPLIQUER_COLONNES_DECLARE()
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DECLARE.Columns.Item(0), False, "Dossier", 70, False, DataGridViewContentAlignment.TopLeft)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DECLARE.Columns.Item(1), False, "Exercice", 100, False, DataGridViewContentAlignment.TopCenter)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DECLARE.Columns.Item(2), True, "Num. Dépôt", 150, False, DataGridViewContentAlignment.TopCenter)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DECLARE.Columns.Item(3), True, "Type Dépôt", 160, False, DataGridViewContentAlignment.TopCenter)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DECLARE.Columns.Item(4), True, "Nature Dépôt", 160, False, DataGridViewContentAlignment.TopCenter)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DECLARE.Columns.Item(5), False, "Bal. N Importée", 160, False, DataGridViewContentAlignment.TopCenter)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DECLARE.Columns.Item(6), False, "Bal. N-1 Importée", 160, False, DataGridViewContentAlignment.TopCenter)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DECLARE.Columns.Item(7), False, "Bal. N Affectée", 160, False, DataGridViewContentAlignment.TopCenter)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DECLARE.Columns.Item(8), False, "Bal. N-1 Affectée", 160, False, DataGridViewContentAlignment.TopCenter)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DECLARE.Columns.Item(9), False, "Vide N-1", 160, False, DataGridViewContentAlignment.TopCenter)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DECLARE.Columns.Item(10), False, "Vide N-2", 160, False, DataGridViewContentAlignment.TopCenter)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DECLARE.Columns.Item(11), False, "Bal. N-2 Importée", 160, False, DataGridViewContentAlignment.TopCenter)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DECLARE.Columns.Item(12), False, "Bal. N-2 Affectée", 160, False, DataGridViewContentAlignment.TopCenter)
        ' The nature column fills whatever width the fixed-width columns leave.
        With Me.GRILLE_DECLARE.Columns.Item(4)
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End With
    End Sub

End Class
