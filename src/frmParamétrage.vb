''' <summary>
''' Maintains the assignment rules that tie account-number initials to a liasse code, column,
''' assignment type and calculation sense, and applies them to one account's balances. The scope
''' combo picks which rules are shown: P000 (default and read-only), C000 (common) or the current
''' dossier code. RECHERCHER_REGLES_ACTUELLES_DE_CE_COMPTE lists in the grid and summary label the
''' rules whose initials start txtNumCompte. Double-click or the edit menu loads a rule into the
''' input fields and switches btnValider to modify mode; after btnValider adds or updates the row,
''' INITIALISER_LES_CHAMPS resets the fields and the scope handler reloads the grid.
''' btnAppliquerREGLE first deletes the existing assignments for the grid's rules, then writes new
''' assigned-balance rows for periods N, N_1 and N_2, refreshes frmTraitBalances and closes. The
''' DataSet, DataTable, DataRow and PARAM_ fields are shared scratch state that each method reloads
''' before reading.
''' </summary>
Public Class frmParamétrage

    '*************************************
    '*           VARIABLES DE FORMULAIRE
    '*************************************
    Public DECLARATION_ID As String

    '============= VARIABLES DE DETAILS DE BALANCE ================
    Private BALANCE_COMPTE As String
    ''' <summary>
    ''' Along with BALANCE_COMPTE, holds the account label copied from the balance row being
    ''' processed; it is written unchanged into the new assigned-balance row.
    ''' </summary>
    Private BALANCE_LIBELLE As String
    ''' <summary>
    ''' Debit and credit balances of the current balance row; BALANCE_AFFECTEE_MONTANT is derived
    ''' from them according to PARAM_TYPE and PARAM_SENS.
    ''' </summary>
    Private BALANCE_MNT_DEBIT As Double
    Private BALANCE_MNT_CREDIT As Double
    Private BALANCE_DB_AFFECTEE As Boolean
    Private BALANCE_CR_AFFECTEE As Boolean
    ''' <summary>
    ''' Amount written to BAL_LIASSE_MONTANT. With debit 1200 and credit 300, SOLDE COMPENSE gives
    ''' 900 for D-C and -900 for C-D.
    ''' </summary>
    Private BALANCE_AFFECTEE_MONTANT As Double

    '============= VARIABLES DE DETAILS DE PARAMETRAGE ================
    Private PARAM_INITIAUX As String
    ''' <summary>
    ''' Rule values read from one PAR_INDEX row by the apply and delete helpers; PARAM_INITIAUX is
    ''' also overwritten on every row scanned by the search of current rules.
    ''' </summary>
    Private PARAM_TYPE As String
    Private PARAM_SENS As String
    Private PARAM_LIASSE_CODE As String
    Private PARAM_LIASSE_LIBELLE As String
    ''' <summary>
    ''' Holds PAR_DET_LIASSE_COLONNE, which is copied as is into BAL_LIASSE_COLONNE of each assigned
    ''' row.
    ''' </summary>
    Private PARAM_COLONNE As String

    '*************************************
    '*                   DATASETS           
    '*************************************
    Private DTS_PARAM_ENTETES As DataSet
    ''' <summary>
    ''' Each DataSet is replaced by a fresh DTS query every time it is used, so none of them carries
    ''' data from one call to the next.
    ''' </summary>
    Private DTS_PARAM_DETAILS As DataSet
    Private DTS_LISTE_LIASSES As DataSet
    Private DTS_DETAILS_BALANCE_TRAITEE As DataSet
    Private DTS_DETAILS_BALANCE As DataSet
    ''' <summary>
    ''' Second balance set, queried on the exact account number to set its assigned flags; it is
    ''' kept apart from DTS_DETAILS_BALANCE, which is still being iterated at that point.
    ''' </summary>
    Private DTS_DETAILS_BALANCE_1 As DataSet


    '*************************************
    '*                    DATATABLES 
    '*************************************
    Private DTT_PARAM_ENTETES As DataTable
    ''' <summary>
    ''' Each DataTable is taken from the DataSet with the same suffix, using the table name constant
    ''' that was passed to the query.
    ''' </summary>
    Private DTT_PARAM_DETAILS As DataTable
    Private DTT_LISTE_LIASSES As DataTable
    Private DTT_DETAILS_BALANCE_TRAITEE As DataTable
    Private DTT_DETAILS_BALANCE As DataTable
    Private DTT_DETAILS_BALANCE_1 As DataTable

    '*************************************
    '*                    DATAROWS 
    '*************************************
    Private DTR_PARAM_ENTETES As DataRow
    ''' <summary>
    ''' Current row of the matching DataTable. A rule row is the first row of a PAR_INDEX query, or
    ''' a NewRow when a rule is added.
    ''' </summary>
    Private DTR_PARAM_DETAILS As DataRow
    Private DTR_LISTE_LIASSES As DataRow
    Private DTR_DETAILS_BALANCE_TRAITEE As DataRow
    Private DTR_DETAILS_BALANCE As DataRow
    Private DTR_DETAILS_BALANCE_1 As DataRow


    '*************************************
    '*         TABLES DONNEES   
    '*************************************

    Const TABLE_DETAILS_BALANCE = "_005_BALANCES"
    ''' <summary>
    ''' Table names passed both to DTS and to the add, modify and delete helpers; the balance and
    ''' assigned-balance tables share the BAL_ column names that are copied between them.
    ''' </summary>
    Const TABLE_PARAM_ENTETES = "_000_PARAMETRAGES_ID"
    Const TABLE_PARAM_DETAILS = "_000_PARAMETRAGES_DETAILS"
    Const TABLE_LISTE_LIASSES = "_000_LIASSE_ENREGISTREMENTS"
    Const TABLE_DETAILS_BALANCE_TRAITEE = "_006_BALANCES_AFFECTEES"

    ''' <summary>
    ''' Load assigns this field again from Me.dtgvActuellesRègles before any grid code runs, and all
    ''' later uses go through that value.
    ''' </summary>
    Private GRILLE_REGLES_ACTUELLES As DataGridView = dtgvActuellesRègles


    ''' <summary>
    ''' Number of characters in the current rule's initials, used to cut the same number of leading
    ''' characters from the account number before comparing.
    ''' </summary>
    Private PARAM_LENTH_INITIALES As Integer

    ''' <summary>
    ''' Set by VALIDITE_REGLE and checked by btnValider before any write to the parameter table.
    ''' </summary>
    Private REGLE_VALIDE As Boolean = False
    ''' <summary>
    ''' Set by VALIDITE_INITIALES; True only when the initials begin the account number and have at
    ''' least two characters.
    ''' </summary>
    Private INITIALES_VALIDES As Boolean = False
    ''' <summary>
    ''' P000, C000 or the dossier code, set by the scope handler and written into PAR_ID of each
    ''' added or modified rule.
    ''' </summary>
    Private TYPE_PARAMETRAGE_CODE As String
    Private TYPE_PARAMETRAGE_LIBELLE As String
    ''' <summary>
    ''' PAR_INDEX of the rule loaded for editing, kept as a string and used as the key of the modify
    ''' query.
    ''' </summary>
    Private INDEX_PARAM_A_MODIFIER As String
    ''' <summary>
    ''' Filter pair computed from the first character of the initials in
    ''' txtLiasseDétails_TextChanged, then used for the liasse lookup and passed to frmListeChoix.
    ''' </summary>
    Private OPERATEUR_LIASSE As String = Nothing
    Private LIASSE As String = ""

    '---------------------------------------------------------------
    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    ''' <summary>
    ''' Sets up the window, fills the user note, configures the eight-column grid, selects P000 and
    ''' wires hover handlers for the three buttons.
    ''' </summary>
    Private Sub frmParamétrage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Le formulaire est une MdiForm:
        Me.MdiParent = frmPrincipal

        'On règle la position du formulaire :
        Me.Top = 0
        ' Placed at the top-left corner of the MDI client area.
        Me.Left = 0


        '- Note à l'utilisateur : 
        Me.txtNoteUtilisateur.Text = " - Les règles régissant le paramétrage par défaut de ce compte s'affichent lorsque 'P000' est choisi dans la liste déroulante 'Type de Paramétrage'." + ControlChars.NewLine + _
                                     " - Les Les règles par défaut d'affectation ne sont ni modifiables, ni supprimables." + ControlChars.NewLine + _
                                     " - Si ce compte n'est pas affecté car il n'est pas géré par une règle d'affectation, vous pouvez lui créer une nouvelle règle." + ControlChars.NewLine + _
                                     " - La nouvelle règle peut être généralisée pour tous les dossiers si vous choisissez 'C000' dans la liste déroulante, ou spécifique à ce dossier si vous choisissez 'D000'." + ControlChars.NewLine + _
                                     " - Plusieurs règles peuvent gérer un seul compte et dans ce cas l'ordre de priorité est le suivant : Les règles spécifiques à ce dossier sont prioritaires .. Ensuite, les règles communes à tous les dossiers .. Enfin, les règles par défaut sont les moins prioritaires." + ControlChars.NewLine + _
                                     " - Exemple d'une Règle pour gérer le compte 790000 : Il n'est pas géré par notre Paramétrage par défaut car il commence par 790 et non 791. Afin de pouvoir le gérer et l'affecter, on créé une règle sous C000 ou sous D000 (selon notre choix) avec :" + ControlChars.NewLine + _
                                     "     _ Dans la case INITIALES, on saisit 790 (Pour affecter tous les comptes qui commencent par 790" + ControlChars.NewLine + _
                                     "     _ Dans la case TYPE D'AFFECTATION, on Choisit SOLDE COMPENSE" + ControlChars.NewLine + _
                                     "     _ Dans la case SENS DE CALCUL, on saisit C-D ou  D-C selon que nous voulons le présenter en produit, ou en déduction des comptes de charges" + ControlChars.NewLine + _
                                     "     _ Dans la case CODE LIASSE, on clique sur la jumelle et on choisit la rubrique que nous souhaitons selon que nous voulons le présenter en produit, ou en déduction des charges."

        '============ GRILLE DES REGLES ACTUELLES SELECTIONNEES POUR CE COMPTE ET POUR CES INITIALES =========
        GRILLE_REGLES_ACTUELLES = Me.dtgvActuellesRègles
        ' Columns keep a fixed order that other methods read by position: 0 PAR_INDEX, 1 PAR_ID, 2
        ' initials, 3 type, 4 sense, 5 liasse, 6 column, 7 liasse label. Reordering them changes
        ' what the summary label, double-click, delete and apply read.
        GRILLE_REGLES_ACTUELLES.ColumnCount = 8
        MISE_EN_FORME_GRILLEE(GRILLE_REGLES_ACTUELLES)
        ' Column 0 carries the PAR_INDEX that delete, edit and apply use as the rule key.
        GESTION_COLONNES(GRILLE_REGLES_ACTUELLES.Columns(0), False, "Index", 70, False, 1)
        GESTION_COLONNES(GRILLE_REGLES_ACTUELLES.Columns(1), False, "Code Paramétrage", 70, False, 1)
        GESTION_COLONNES(GRILLE_REGLES_ACTUELLES.Columns(2), True, "Initiaux", 70, False, 1)
        GESTION_COLONNES(GRILLE_REGLES_ACTUELLES.Columns(3), True, "Type d'affectation", 120, False, 1)
        GESTION_COLONNES(GRILLE_REGLES_ACTUELLES.Columns(4), True, "Sens de Calcul", 90, False, 1)
        GESTION_COLONNES(GRILLE_REGLES_ACTUELLES.Columns(5), True, "Liasse", 80, False, 1)
        GESTION_COLONNES(GRILLE_REGLES_ACTUELLES.Columns(6), True, "Colonne", 70, True, 1)
        GESTION_COLONNES(GRILLE_REGLES_ACTUELLES.Columns(7), True, "Libellé Liasse", 150, False, 1)
        ' Wrapped text with rows sized to all cells lets long labels grow their rows; each such
        ' height change raises RowHeightChanged, which resizes the grid itself.
        GRILLE_REGLES_ACTUELLES.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        GRILLE_REGLES_ACTUELLES.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        GRILLE_REGLES_ACTUELLES.AllowUserToResizeColumns = True
        ' The liasse label column takes whatever width the other seven columns leave.
        GRILLE_REGLES_ACTUELLES.Columns(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


        '------ Initialiser sur P000 :
        Me.cmbTypesParamétrage.SelectedIndex = 0
        ' Setting SelectedIndex raises SelectedIndexChanged only when the index actually changes,
        ' so the handler is called directly to be sure the P000 rules are loaded. When the event
        ' did fire, the grid is simply loaded a second time.
        cmbTypesParamétrage_SelectedIndexChanged(Nothing, Nothing)

        '------------------------

        ' Affecter les évènements de survol souris aux boutons :
        AddHandler Me.btnAnnuler.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        ' ALL_CONTROLS_MOUSE_MOVE and ALL_CONTROLS_MOUSE_LEAVE are attached at run time here
        ' rather than through Handles clauses.
        AddHandler Me.btnAnnuler.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler Me.btnValider.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler Me.btnValider.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler Me.btnAppliquerREGLE.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler Me.btnAppliquerREGLE.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE

    End Sub

    ''' <summary>
    ''' Lists in the grid every rule of the given scope whose initials match the start of
    ''' txtNumCompte, then writes a summary into lblCommentairesRègles. All rules of the scope are
    ''' loaded and filtered in memory. For account 401100, initials 4, 40, 401 and 401100 all match,
    ''' while 402 does not. Empty initials give an empty prefix and so match every account.
    ''' </summary>
    Public Sub RECHERCHER_REGLES_ACTUELLES_DE_CE_COMPTE(ByVal TYPE_PARAMETRAGE As String)

        Dim NbRegles As Integer
        Dim i As Integer
        Dim SENS_REGLE_1 As String
        Dim SENS_REGLE_2 As String

        ' The counter drives the label wording; the two sense labels default to debtor and are
        ' changed only by the first two matches.
        NbRegles = 0
        SENS_REGLE_1 = "SENS DEBITEUR"
        SENS_REGLE_2 = "SENS DEBITEUR"
        ' Clears rows left from a previous scope or account before refilling.
        dtgvActuellesRègles.RowCount = 0

        '============= ENREGISTREMENTS SELECTIONNES DANS LA TABLE PARAMETRES =====================
        DTS_PARAM_DETAILS = DTS(My.Settings.lblPathMDB, TABLE_PARAM_DETAILS, "PAR_ID", "=", TYPE_PARAMETRAGE)
        DTT_PARAM_DETAILS = DTS_PARAM_DETAILS.Tables(TABLE_PARAM_DETAILS)

        ' Rows are added in the order the query returns them, and the summary label follows that
        ' same order.
        For i = 0 To DTT_PARAM_DETAILS.Rows.Count - 1

            '------------ VARIABLES DE DETAILS PARAMETRAGE ------------
            DTR_PARAM_DETAILS = DTT_PARAM_DETAILS.Rows(i)
            PARAM_INITIAUX = DTR_PARAM_DETAILS("PAR_DET_INITIALE")
            PARAM_LENTH_INITIALES = Len(PARAM_INITIAUX)

            ' Strings.Left returns the whole account number when it is shorter than the initials,
            ' so initials longer than the account never match.
            If PARAM_INITIAUX = Strings.Left(txtNumCompte.Text, PARAM_LENTH_INITIALES) Then

                NbRegles = NbRegles + 1
                ' Adding one row and then writing at index RowCount - 1 fills the row just
                ' appended.
                Me.GRILLE_REGLES_ACTUELLES.RowCount += 1
                GRILLE_REGLES_ACTUELLES(0, GRILLE_REGLES_ACTUELLES.RowCount - 1).Value = DTR_PARAM_DETAILS("PAR_INDEX")
                GRILLE_REGLES_ACTUELLES(1, GRILLE_REGLES_ACTUELLES.RowCount - 1).Value = DTR_PARAM_DETAILS("PAR_ID")
                GRILLE_REGLES_ACTUELLES(2, GRILLE_REGLES_ACTUELLES.RowCount - 1).Value = DTR_PARAM_DETAILS("PAR_DET_INITIALE")
                GRILLE_REGLES_ACTUELLES(3, GRILLE_REGLES_ACTUELLES.RowCount - 1).Value = DTR_PARAM_DETAILS("PAR_DET_TYPE")
                GRILLE_REGLES_ACTUELLES(4, GRILLE_REGLES_ACTUELLES.RowCount - 1).Value = DTR_PARAM_DETAILS("PAR_DET_SENS_CALCUL")
                GRILLE_REGLES_ACTUELLES(5, GRILLE_REGLES_ACTUELLES.RowCount - 1).Value = DTR_PARAM_DETAILS("PAR_DET_LIASSE_F60")
                GRILLE_REGLES_ACTUELLES(6, GRILLE_REGLES_ACTUELLES.RowCount - 1).Value = DTR_PARAM_DETAILS("PAR_DET_LIASSE_COLONNE")
                GRILLE_REGLES_ACTUELLES(7, GRILLE_REGLES_ACTUELLES.RowCount - 1).Value = DTR_PARAM_DETAILS("PAR_DET_LIASSE_LIBELLE")

                '=========== SENS AFFECTE OU NON =========

                Select Case DTR_PARAM_DETAILS("PAR_DET_SENS_CALCUL")
                    ' Only the first and second matches record their sense here. For three or more
                    ' rules the label reads column 4 instead, and any sense other than D-C or C-D
                    ' leaves the debtor default.
                    Case "D-C"
                        If NbRegles = 1 Then
                            SENS_REGLE_1 = "SENS DEBITEUR"
                        ElseIf NbRegles = 2 Then
                            SENS_REGLE_2 = "SENS DEBITEUR"
                        End If
                    Case "C-D"
                        If NbRegles = 1 Then
                            SENS_REGLE_1 = "SENS CREDITEUR"
                        ElseIf NbRegles = 2 Then
                            SENS_REGLE_2 = "SENS CREDITEUR"
                        End If
                End Select

            End If

        Next

        '==================== LABELS COMMENTAIRES SELON LE NOMBRE DE REGLES RENCONTREES ==============
        Select Case NbRegles

            ' The wording depends on the match count: none, one, two, or a loop over every row for
            ' more. Afterwards the height handler is called directly so the grid fits, even when
            ' no row was added to raise that event.
            Case 0
                '============= CE COMPTE N'EST AFFECTE DANS AUCUN SENS ==============
                Select Case Me.cmbTypesParamétrage.SelectedIndex
                    ' The combo index chooses which scope the "no rule" message names.
                    Case 0
                        Me.lblCommentairesRègles.Text = "AUCUNE REGLE D'AFFECTATION PAR DEFAUT NE GERE CE COMPTE."
                    Case 1
                        Me.lblCommentairesRègles.Text = "AUCUNE REGLE D'AFFECTATION FORCEE COMMUNE A TOUTES LES SOCIETES NE GERE CE COMPTE."
                    Case 2
                        Me.lblCommentairesRègles.Text = "AUCUNE REGLE D'AFFECTATION FORCEE SPECIFIQUE A CETTE SOCIETE NE GERE CE COMPTE."

                End Select

            ' A single match reads row 0 of the grid. For type SOLDE COMPENSE, initials 790 and
            ' sense C-D, the label starts "- LE SOLDE COMPENSE DES COMPTES DONT LE NUMERO COMMENCE
            ' PAR '790' EST AFFECTE DANS LE SENS CREDITEUR".
            Case 1
                '============== CE COMPTE EST AFFECTE DANS UN SEUL SENS ========
                Me.lblCommentairesRègles.Text = "- LE " & GRILLE_REGLES_ACTUELLES(3, 0).Value & " DES COMPTES DONT LE NUMERO COMMENCE PAR '" & GRILLE_REGLES_ACTUELLES(2, 0).Value & "' EST AFFECTE DANS LE " & SENS_REGLE_1 & " A LA LIASSE " & GRILLE_REGLES_ACTUELLES(5, 0).Value & " - " & GRILLE_REGLES_ACTUELLES(7, 0).Value & " .\"

            ' Two matches describe rows 0 and 1, each with the sense captured during the scan,
            ' separated by a blank line.
            Case 2
                '========== CE COMPTE EST AFFECTE DANS TOUS LES SENS ==========
                Me.lblCommentairesRègles.Text = "- LE " & GRILLE_REGLES_ACTUELLES(3, 0).Value & " DES COMPTES DONT LE NUMERO COMMENCE PAR '" & GRILLE_REGLES_ACTUELLES(2, 0).Value & "' EST AFFECTE DANS LE " & SENS_REGLE_1 & " A LA LIASSE " & GRILLE_REGLES_ACTUELLES(5, 0).Value & " - " & GRILLE_REGLES_ACTUELLES(7, 0).Value & " .\" & ControlChars.NewLine & ControlChars.NewLine & _
                    "- LE " & GRILLE_REGLES_ACTUELLES(3, 1).Value & " DES COMPTES DONT LE NUMERO COMMENCE PAR '" & GRILLE_REGLES_ACTUELLES(2, 1).Value & "' EST AFFECTE DANS LE " & SENS_REGLE_2 & " A LA LIASSE " & GRILLE_REGLES_ACTUELLES(5, 1).Value & " - " & GRILLE_REGLES_ACTUELLES(7, 1).Value & " .\"

            ' From three matches on, the label is rebuilt from scratch and each grid row adds one
            ' paragraph.
            Case Else
                '========== CE COMPTE EST GERE PAR PLUSIEURS REGLES ==========
                Me.lblCommentairesRègles.Text = ""
                For i = 0 To GRILLE_REGLES_ACTUELLES.RowCount - 1
                    ' IIf maps C-D to creditor and every other value, including an empty one, to
                    ' debtor.
                    Me.lblCommentairesRègles.Text &= "- LE " & GRILLE_REGLES_ACTUELLES(3, i).Value & " DES COMPTES DONT LE NUMERO COMMENCE PAR '" & GRILLE_REGLES_ACTUELLES(2, i).Value & "' EST AFFECTE DANS LE " & IIf(GRILLE_REGLES_ACTUELLES(4, i).Value = "C-D", "SENS CREDITEUR", "SENS DEBITEUR") & " A LA LIASSE " & GRILLE_REGLES_ACTUELLES(5, i).Value & " - " & GRILLE_REGLES_ACTUELLES(7, i).Value & " .\" & ControlChars.NewLine & ControlChars.NewLine
                Next

        End Select

        '=========== AJUSTER LA HAUTEUR DE LA GRILLE DES REGLES ACTUELLES REGISSANT CE COMPTE =============
        '============================================================================================
        dtgvActuellesRègles_RowHeightChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shows a sentence for the chosen assignment type: index 0 for the compensated balance, 1 for
    ''' the debit part and 2 for the credit part. A cleared combo (-1) empties the text.
    ''' </summary>
    Private Sub cmbTypeAffectation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTypeAffectation.SelectedIndexChanged

        Select Case Me.cmbTypeAffectation.SelectedIndex

            Case 0
                txtExplicTypeAffectation.Text = "Le " + "solde compensé de ce compte est affecté à la liasse :"
            Case 1
                txtExplicTypeAffectation.Text = "La partie débitrice est affectée à la liasse :"
            Case 2
                txtExplicTypeAffectation.Text = "La partie créditrice est affectée à la liasse :"
            Case Else
                txtExplicTypeAffectation.Text = ""
        End Select

    End Sub

    ''' <summary>
    ''' Also handles cmbTypeAffectation, so the sense text is refreshed when either combo changes.
    ''' Sense index 0 is described as (Débit - Crédit) and index 1 as (Crédit - Débit), matching
    ''' what APPLIQUER_REGLE_SELECTIONNEE computes for D-C and C-D. For example, type 1 with sense 1
    ''' describes minus the debit, as the SOLDE DEBITEUR / C-D case computes; keep both in step.
    ''' </summary>
    Private Sub cmbSensCalcul_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSensCalcul.SelectedIndexChanged, cmbTypeAffectation.SelectedIndexChanged
        Select Case Me.cmbTypeAffectation.SelectedIndex

            Case 0

                '=== SOLDE COMPENSE ========
                Select Case cmbSensCalcul.SelectedIndex

                    Case 0
                        Me.txtExplicSensCalcul.Text = "Le " + "solde de la formule : (Débit - Crédit) est affecté à la liasse :"
                    Case 1
                        Me.txtExplicSensCalcul.Text = "Le " + "solde de la formule : (Crédit - Débit) est affecté à la liasse :"

                End Select

            Case 1

                '=== SOLDE DEBITEUR ========
                Select Case cmbSensCalcul.SelectedIndex

                    Case 0
                        Me.txtExplicSensCalcul.Text = "Le " + "solde Postitif : (Montant Débit) est affecté à la liasse :"
                    Case 1
                        Me.txtExplicSensCalcul.Text = "Le " + "solde Négatif : (- Montant Débit) est affecté à la liasse :"
                End Select


            Case 2

                '=== SOLDE CREDITEUR ========
                Select Case cmbSensCalcul.SelectedIndex

                    Case 0
                        Me.txtExplicSensCalcul.Text = "Le " + "solde Négatif : (- Montant Crédit) est affecté à la liasse :"
                    Case 1
                        Me.txtExplicSensCalcul.Text = "Le " + "solde Postitif : (Montant Crédit) est affecté à la liasse :"
                End Select


            ' An unknown or cleared type empties the sense text.
            Case Else

                Me.txtExplicSensCalcul.Text = ""
        End Select

    End Sub


    ''' <summary>
    ''' Loads the clicked rule into the input fields, except under P000, whose rules stay read-only.
    ''' </summary>
    Private Sub dtgvActuellesRègles_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtgvActuellesRègles.DoubleClick

        If Me.cmbTypesParamétrage.SelectedIndex <> 0 AndAlso Me.dtgvActuellesRègles.CurrentRow IsNot Nothing Then

            ' Kept so that the modify branch of btnValider can query this exact rule again.
            INDEX_PARAM_A_MODIFIER = dtgvActuellesRègles(0, Me.dtgvActuellesRègles.CurrentRow.Index).Value
            ' Initials are set first because their TextChanged handler presets, and may lock, the
            ' combos; the grid values written next then replace those presets.
            Me.txtInitiales.Text = dtgvActuellesRègles(2, Me.dtgvActuellesRègles.CurrentRow.Index).Value
            Me.cmbTypeAffectation.Text = dtgvActuellesRègles(3, Me.dtgvActuellesRègles.CurrentRow.Index).Value
            Me.cmbSensCalcul.Text = dtgvActuellesRègles(4, Me.dtgvActuellesRègles.CurrentRow.Index).Value
            ' Setting the liasse code runs its lookup, which can force the column to index 2 and
            ' replace the label. Column and label are therefore written after it, so the stored
            ' rule values win.
            Me.txtLiasseDétails.Text = dtgvActuellesRègles(5, Me.dtgvActuellesRègles.CurrentRow.Index).Value
            Me.cmbColonne.Text = dtgvActuellesRègles(6, Me.dtgvActuellesRègles.CurrentRow.Index).Value
            Me.txtDésignationLiasse.Text = dtgvActuellesRègles(7, Me.dtgvActuellesRègles.CurrentRow.Index).Value

            '------------------------
            Me.btnValider.Text = "&Modifier"
            Me.btnAnnuler.Text = "&Annuler"
        End If

    End Sub

    ''' <summary>
    ''' Sets the grid height to the header height plus one, plus every row height. With a 23-pixel
    ''' header and three 22-pixel rows, the grid becomes 90 pixels high.
    ''' </summary>
    Private Sub dtgvActuellesRègles_RowHeightChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dtgvActuellesRègles.RowHeightChanged

        Dim RO As DataGridViewRow

        dtgvActuellesRègles.Height = dtgvActuellesRègles.ColumnHeadersHeight + 1

        For Each RO In dtgvActuellesRègles.Rows
            dtgvActuellesRègles.Height += RO.Height
        Next

        If dtgvActuellesRègles.RowCount < 1 Then
            ' An empty grid gets 20 extra pixels so it does not shrink to its header alone.
            dtgvActuellesRègles.Height += 20
        End If

    End Sub

    ''' <summary>
    ''' Presets and locks the type, sense and column combos from the first one to three characters
    ''' of the initials; some prefixes instead clear them and leave them editable. For example, 6011
    ''' locks type index 0 and column 2 and leaves only the sense to choose, while 603 locks all
    ''' three at 0, 0 and 2. Each change of index also raises the explanation and validity handlers.
    ''' </summary>
    Private Sub txtInitiales_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInitiales.TextChanged

        Dim Initiale1, Initiale2, Initiale3 As String

        If txtInitiales.Text <> "" Then

            txtExplicationInitiales.Text = "Affecter les comptes qui commencent par '" & txtInitiales.Text & "' comme suit :"

            ' Strings.Left returns the whole text when it is shorter, so for "2" Initiale2 is "2"
            ' and falls into the inner Case Else.
            Initiale1 = Strings.Left(txtInitiales.Text, 1)
            Initiale2 = Strings.Left(txtInitiales.Text, 2)
            Initiale3 = Strings.Left(txtInitiales.Text, 3)

            Select Case Initiale1

                ' Initial 1 gets type 0, sense 1 and column 2, all locked.
                Case "1"
                    cmbTypeAffectation.SelectedIndex = 0
                    cmbSensCalcul.SelectedIndex = 1
                    cmbColonne.SelectedIndex = 2
                    cmbTypeAffectation.Enabled = False
                    cmbSensCalcul.Enabled = False
                    cmbColonne.Enabled = False

                Case "2", "3"
                    Select Case Initiale2
                        ' Within classes 2 and 3, these two-digit prefixes differ from the rest
                        ' only by sense 1 and column 1.
                        Case "28", "29", "39"
                            cmbTypeAffectation.SelectedIndex = 0
                            cmbSensCalcul.SelectedIndex = 1
                            cmbColonne.SelectedIndex = 1
                            cmbTypeAffectation.Enabled = False
                            cmbSensCalcul.Enabled = False
                            cmbColonne.Enabled = False
                        Case Else
                            cmbTypeAffectation.SelectedIndex = 0
                            cmbSensCalcul.SelectedIndex = 0
                            cmbColonne.SelectedIndex = 0
                            cmbTypeAffectation.Enabled = False
                            cmbSensCalcul.Enabled = False
                            cmbColonne.Enabled = False
                    End Select

                Case "4"
                    Select Case Initiale2
                        ' Within class 4, only 49 is preset. Other class 4 prefixes, class 5 and
                        ' any other first character leave all three combos cleared and editable.
                        Case "49"
                            cmbTypeAffectation.SelectedIndex = 0
                            cmbSensCalcul.SelectedIndex = 1
                            cmbColonne.SelectedIndex = 1
                            cmbTypeAffectation.Enabled = False
                            cmbSensCalcul.Enabled = False
                            cmbColonne.Enabled = False
                        Case Else
                            cmbTypeAffectation.SelectedIndex = -1
                            cmbSensCalcul.SelectedIndex = -1
                            cmbColonne.SelectedIndex = -1
                            cmbTypeAffectation.Enabled = True
                            cmbSensCalcul.Enabled = True
                            cmbColonne.Enabled = True
                    End Select

                Case "5"
                    cmbTypeAffectation.SelectedIndex = -1
                    cmbSensCalcul.SelectedIndex = -1
                    cmbColonne.SelectedIndex = -1
                    cmbTypeAffectation.Enabled = True
                    cmbSensCalcul.Enabled = True
                    cmbColonne.Enabled = True

                Case "6", "7"
                    ' In classes 6 and 7, 603 and 713 also fix sense 0; other prefixes leave only
                    ' the sense open.
                    Select Case Initiale3
                        Case "603", "713"
                            cmbTypeAffectation.SelectedIndex = 0
                            cmbSensCalcul.SelectedIndex = 0
                            cmbColonne.SelectedIndex = 2
                            cmbTypeAffectation.Enabled = False
                            cmbSensCalcul.Enabled = False
                            cmbColonne.Enabled = False
                        Case Else
                            cmbTypeAffectation.SelectedIndex = 0
                            cmbSensCalcul.SelectedIndex = -1
                            cmbColonne.SelectedIndex = 2
                            cmbTypeAffectation.Enabled = False
                            cmbSensCalcul.Enabled = True
                            cmbColonne.Enabled = False
                    End Select

                Case Else
                    cmbTypeAffectation.SelectedIndex = -1
                    cmbSensCalcul.SelectedIndex = -1
                    cmbColonne.SelectedIndex = -1
                    cmbTypeAffectation.Enabled = True
                    cmbSensCalcul.Enabled = True
                    cmbColonne.Enabled = True

            End Select

        Else
            ' Empty initials only clear the explanation; the combos keep their values and their
            ' enabled state.
            txtExplicationInitiales.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Also runs when txtNumCompte changes, so a new account reloads its rules. Each branch sets
    ''' the scope code, reloads the grid and enables or disables editing; a SelectedIndex of -1
    ''' matches no case and changes nothing.
    ''' </summary>
    Private Sub cmbTypesParamétrage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTypesParamétrage.SelectedIndexChanged, txtNumCompte.TextChanged

        Select Case Me.cmbTypesParamétrage.SelectedIndex

            Case 0
                '=========== PARAMETRAGE PAR DEFAUT ==================
                TYPE_PARAMETRAGE_CODE = "P000"
                TYPE_PARAMETRAGE_LIBELLE = "Paramétrage par défaut"
                RECHERCHER_REGLES_ACTUELLES_DE_CE_COMPTE(TYPE_PARAMETRAGE_CODE)

                '------------------- DESACTIVER LES CONTROLES DE MODIFICATIONS ---------
                btnValider.Enabled = False
                ' P000 rules cannot be edited or deleted, so the save button, both menu items and
                ' the input panels are disabled.
                cntxtGEditer.Enabled = False
                cntxtGSupprimer.Enabled = False
                tblayPnlInitiales.Enabled = False
                tblayPnlTypeAffectation.Enabled = False
                tblayPnlPremLigne.Enabled = False


            Case 1
                '=========== PARAMETRAGE FORCE POUR TOUTES LES SOCIETES ==================
                TYPE_PARAMETRAGE_CODE = "C000"
                TYPE_PARAMETRAGE_LIBELLE = "Paramétrage Forcé Commun à Toutes les Sociétés"
                RECHERCHER_REGLES_ACTUELLES_DE_CE_COMPTE(TYPE_PARAMETRAGE_CODE)

                '------------------- REACTIVER LES CONTROLES DE MODIFICATIONS ---------
                btnValider.Enabled = True
                cntxtGEditer.Enabled = True
                cntxtGSupprimer.Enabled = True
                tblayPnlInitiales.Enabled = True
                tblayPnlTypeAffectation.Enabled = True
                tblayPnlPremLigne.Enabled = True


            Case 2
                '=========== PARAMETRAGE FORCE POUR LE DOSSIER EN COURS  ==================
                TYPE_PARAMETRAGE_CODE = My.Settings.lblCodeDossier
                TYPE_PARAMETRAGE_LIBELLE = "Paramétrage Forcé Spécifique à la Société : " & My.Settings.lblRaisonDossier
                RECHERCHER_REGLES_ACTUELLES_DE_CE_COMPTE(TYPE_PARAMETRAGE_CODE)

                '------------------- REACTIVER LES CONTROLES DE MODIFICATIONS ---------
                btnValider.Enabled = True
                cntxtGEditer.Enabled = True
                cntxtGSupprimer.Enabled = True
                tblayPnlInitiales.Enabled = True
                tblayPnlTypeAffectation.Enabled = True
                tblayPnlPremLigne.Enabled = True


        End Select


    End Sub

    Private Sub txtLiasseDétails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLiasseDétails.KeyDown
        ' F4 opens the same liasse picker as the search button.
        If e.KeyCode = Keys.F4 Then
            LANCER_FORMULAIRE_CHOIX()
        End If
    End Sub


    ''' <summary>
    ''' REGLE_VALIDE reads INITIALES_VALIDES and the code icon, which handlers running after this one
    ''' set, so btnValider computes it again before saving.
    ''' </summary>
    Private Sub VALIDITE_REGLE() Handles txtLiasseDétails.TextChanged, txtInitiales.TextChanged, cmbTypeAffectation.SelectedIndexChanged, cmbSensCalcul.SelectedIndexChanged, cmbColonne.SelectedIndexChanged

        '=============== Si toute la règle est renseignée =================
        If txtInitiales.Text <> "" And cmbTypeAffectation.SelectedIndex <> -1 And cmbSensCalcul.SelectedIndex <> -1 And cmbColonne.SelectedIndex <> -1 And picCodeLiasseGood.Visible = True And INITIALES_VALIDES = True Then
            ' Only all six conditions together make the rule valid, and And evaluates every one of
            ' them. picCodeLiasseGood is shown only after a lookup that returns exactly one
            ' liasse, and Visible reads False whenever the picture or any of its parents is not
            ' displayed.
            REGLE_VALIDE = True
        Else
            REGLE_VALIDE = False
        End If

    End Sub

    ''' <summary>
    ''' Checks that the typed initials begin the account number and warns on each mismatch. With
    ''' account 401100, "40" passes, while "402" shows the message and fails. A single "4" passes
    ''' the prefix test but fails the length rule below without any message. Empty initials match as
    ''' an empty prefix, then fail on length.
    ''' </summary>
    Private Sub VALIDITE_INITIALES() Handles txtInitiales.TextChanged

        If Strings.Left(txtNumCompte.Text, Len(txtInitiales.Text)) <> txtInitiales.Text Then
            INITIALES_VALIDES = False
            MsgBox("Ces initiaux ne grent pas le compte en question.", MsgBoxStyle.OkOnly, My.Application.Info.AssemblyName)
        Else
            INITIALES_VALIDES = True
        End If

        ' Fewer than two characters are never valid, whatever the prefix test found.
        If Len(txtInitiales.Text) < 2 Then INITIALES_VALIDES = False

    End Sub

    ''' <summary>
    ''' Saves the rule from the input fields: a new row while the caption is "&amp;Ajouter",
    ''' otherwise an update of INDEX_PARAM_A_MODIFIER. PAR_ID comes from the current scope, so the
    ''' rule is saved under whatever scope is selected when the button is pressed. After either
    ''' write, the fields are reset and the grid reloaded.
    ''' </summary>
    Private Sub btnAjouterRègle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        VALIDITE_REGLE()
        If REGLE_VALIDE = False Then

            '=========== SI LA REGLE N'EST PAS COMPLETEMENT ENTREE =========
            MsgBox("Veuillez remplir tous les champs nécessaires.", MsgBoxStyle.OkOnly, My.Application.Info.AssemblyName)

        Else
            '============ AJOUTER UNE NOUVELLE REGLE =============
            If btnValider.Text = "&Ajouter" Then

                ' Queried without a filter; the DataTable supplies the schema for NewRow and the
                ' DataSet receives the new row.
                DTS_PARAM_DETAILS = DTS(My.Settings.lblPathMDB, TABLE_PARAM_DETAILS)
                DTT_PARAM_DETAILS = DTS_PARAM_DETAILS.Tables(TABLE_PARAM_DETAILS)

                ' PAR_INDEX is not set here; only the rule fields are filled in.
                DTR_PARAM_DETAILS = DTT_PARAM_DETAILS.NewRow
                DTR_PARAM_DETAILS("PAR_ID") = TYPE_PARAMETRAGE_CODE
                DTR_PARAM_DETAILS("PAR_DET_INITIALE") = Me.txtInitiales.Text
                DTR_PARAM_DETAILS("PAR_DET_TYPE") = Me.cmbTypeAffectation.Text
                DTR_PARAM_DETAILS("PAR_DET_SENS_CALCUL") = Me.cmbSensCalcul.Text
                DTR_PARAM_DETAILS("PAR_DET_LIASSE_F60") = Me.txtLiasseDétails.Text
                DTR_PARAM_DETAILS("PAR_DET_LIASSE_COLONNE") = Me.cmbColonne.Text
                ' Combo values are stored as their display text, which is what the search and
                ' apply code later compare, for example "SOLDE COMPENSE" and "D-C".
                DTR_PARAM_DETAILS("PAR_DET_LIASSE_LIBELLE") = Me.txtDésignationLiasse.Text

                AJOUTER_ENREGISTREMENT_A_DATASET(DTR_PARAM_DETAILS, DTS_PARAM_DETAILS, DTT_PARAM_DETAILS, My.Settings.lblPathMDB, TABLE_PARAM_DETAILS)

                '--------------- REINITIALISER LE FORMULAIRE DE SAISIE -----
                INITIALISER_LES_CHAMPS()
                '--------------- RECHARGER LA GRILLE DES REGLES ACTUELLES -------
                cmbTypesParamétrage_SelectedIndexChanged(Nothing, Nothing)

            Else
                '=========== MODIFIER UNE RÈGLE EXISTANTE =========


                '=========== RECUPERER D'ABORD L'ENREGISTREMENT A MODIFIER ==============
                DTS_PARAM_DETAILS = DTS(My.Settings.lblPathMDB, TABLE_PARAM_DETAILS, "PAR_INDEX", "=", INDEX_PARAM_A_MODIFIER)
                DTT_PARAM_DETAILS = DTS_PARAM_DETAILS.Tables(TABLE_PARAM_DETAILS)


                '=========== CHANGER LES DONNEES CONTENUES DANS LE DATAROW ========
                DTR_PARAM_DETAILS = DTT_PARAM_DETAILS.Rows(0)


                ' The rule row is overwritten field by field, PAR_ID included.
                DTR_PARAM_DETAILS("PAR_ID") = TYPE_PARAMETRAGE_CODE
                DTR_PARAM_DETAILS("PAR_DET_INITIALE") = Me.txtInitiales.Text
                DTR_PARAM_DETAILS("PAR_DET_TYPE") = Me.cmbTypeAffectation.Text
                DTR_PARAM_DETAILS("PAR_DET_SENS_CALCUL") = Me.cmbSensCalcul.Text
                DTR_PARAM_DETAILS("PAR_DET_LIASSE_F60") = Me.txtLiasseDétails.Text
                DTR_PARAM_DETAILS("PAR_DET_LIASSE_COLONNE") = Me.cmbColonne.Text
                DTR_PARAM_DETAILS("PAR_DET_LIASSE_LIBELLE") = Me.txtDésignationLiasse.Text


                MODIFIER_ENREGISTREMENT_A_DATASET(DTR_PARAM_DETAILS, DTS_PARAM_DETAILS, DTT_PARAM_DETAILS, My.Settings.lblPathMDB, TABLE_PARAM_DETAILS)

                '--------------- REINITIALISER LE FORMULAIRE DE SAISIE -----
                INITIALISER_LES_CHAMPS()
                '--------------- RECHARGER LA GRILLE DES REGLES ACTUELLES -------
                cmbTypesParamétrage_SelectedIndexChanged(Nothing, Nothing)

            End If

        End If
    End Sub

    ''' <summary>
    ''' Same caption switch as btnValider: "&amp;Quitter" closes the form, while any other caption,
    ''' set when editing, only clears the fields.
    ''' </summary>
    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        If Me.btnAnnuler.Text = "&Quitter" Then
            Me.Close()
        Else
            INITIALISER_LES_CHAMPS()
        End If


    End Sub

    Private Sub btnRechercheDéclar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRechercheDéclar.Click
        LANCER_FORMULAIRE_CHOIX()
    End Sub

    ''' <summary>
    ''' Passes the lookup filters to the list form's default instance and shows it without waiting.
    ''' LIASSE and OPERATEUR_LIASSE reflect the initials as they were at the last change of
    ''' txtLiasseDétails, not necessarily the current ones.
    ''' </summary>
    Private Sub LANCER_FORMULAIRE_CHOIX()

        frmListeChoix.TABLE = TABLE_LISTE_LIASSES
        frmListeChoix.FORMULAIRE_DEMANDEUR = "PARAMETRAGE"

        '---------------- TRANSMISSION DES VARIABLES DE FILTRES ----------
        frmListeChoix.LIASSE = LIASSE
        frmListeChoix.OPERATEUR_LIASSE = OPERATEUR_LIASSE
        ' The current liasse text is also passed as the list's starting filter.
        frmListeChoix.INITIALES = Me.txtInitiales.Text

        frmListeChoix.txtFiltre.Text = Me.txtLiasseDétails.Text
        '------------------------------
        frmListeChoix.Show()

    End Sub


    ''' <summary>
    ''' Reacts to every change of the liasse code: it sets the column lock, derives the liasse
    ''' filter from the account class, and looks the code up to show its label and the good or error
    ''' icon.
    ''' </summary>
    Private Sub txtLiasseDétails_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLiasseDétails.TextChanged

        Dim Cls As String


        '- Si le compte n'est pas un compte 'Déductible'. On l'empêche d'être en colonne 'Haut' car ce sont des chiffres négatifs :
        If Strings.Left(Me.txtLiasseDétails.Text, 5) <> "F6001" Then
            Me.cmbColonne.Enabled = False
            Me.cmbColonne.SelectedIndex = 2
        Else
            cmbColonne.Enabled = True
        End If

        '------ CALCUL DE L'OPERATEUR LOGIQUE POUR LA LIASSE ------

        Cls = Strings.Left(Me.txtInitiales.Text, 1)

        ' The first character of the initials picks the liasse filter: 1 gives = F6002, 2 and 3
        ' give = F6001, 4 and 5 give <> F6003, 6 and 7 give = F6003. Anything else, including
        ' empty initials, leaves both values Nothing.
        Select Case Cls

            '----------------- COMPTES DE CLASSE 1 ----------------------------
            Case "1"
                OPERATEUR_LIASSE = "="
                LIASSE = "F6002"


            '----------------- COMPTES DE CLASSE 2 ---------------------
            Case "2"
                OPERATEUR_LIASSE = "="
                LIASSE = "F6001"

            '----------------- COMPTES DE CLASSE 3 -----------------------
            Case "3"
                OPERATEUR_LIASSE = "="
                LIASSE = "F6001"

            '----------------- COMPTES DE CLASSES 4 ET 5 ------------
            Case "4", "5"
                OPERATEUR_LIASSE = "<>"
                LIASSE = "F6003"

            '----------------- COMPTES DE CLASSES 6 ET 7 --------------------
            Case "6", "7"
                OPERATEUR_LIASSE = "="
                LIASSE = "F6003"

            Case Else
                OPERATEUR_LIASSE = Nothing
                LIASSE = Nothing
        End Select


        '============== LIASSES CORRESPONDANTES ================
        DTS_LISTE_LIASSES = DTS(My.Settings.lblPathMDB, TABLE_LISTE_LIASSES, "OBJ_CAHIER", "=", "C2016", "OBJ_CODE_ENREGISTREMENT", "=", txtLiasseDétails.Text, "OBJ_LIASSE", OPERATEUR_LIASSE, LIASSE, , , , , , , "OBJ_AFFECTABLE", "=", True)
        DTT_LISTE_LIASSES = DTS_LISTE_LIASSES.Tables(TABLE_LISTE_LIASSES)


        ' Exactly one row counts as found. Zero or several rows show the error icon and clear the
        ' label, which makes VALIDITE_REGLE reject the rule.
        If DTT_LISTE_LIASSES.Rows.Count = 1 Then

            '================= LIASSE TROUVE ====================
            picCodeLiasseGood.Visible = True
            picCodeLiasseError.Visible = False
            DTR_LISTE_LIASSES = DTT_LISTE_LIASSES.Rows(0)
            txtDésignationLiasse.Text = DTR_LISTE_LIASSES("OBJ_DESCRIPTION")
        Else
            '================= LIASSE NON TROUVE ====================
            picCodeLiasseGood.Visible = False
            picCodeLiasseError.Visible = True
            txtDésignationLiasse.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Editing from the menu reuses the double-click path; any exception is shown in a message box.
    ''' </summary>
    Private Sub cntxtGEditer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtGEditer.Click

        Try
            dtgvActuellesRègles_DoubleClick(Nothing, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Removes the selected grid rules from the parameter table without confirmation, then resets
    ''' the fields and reloads the grid. With no selection, nothing happens. Rows are walked from
    ''' the last selected to the first.
    ''' </summary>
    Private Sub cntxtGSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtGSupprimer.Click

        Dim i As Integer
        Dim LigneToDelete As Integer

        If dtgvActuellesRègles.SelectedRows.Count < 1 Then

        Else
            ' Rules are deleted by PAR_INDEX, so only the selected rule is removed. The loop stops
            ' at the first hidden selected row.
            For i = dtgvActuellesRègles.SelectedRows.Count - 1 To 0 Step -1

                '========= Si la ligne n'est pas invisible ========
                If dtgvActuellesRègles.SelectedRows(i).Visible = True Then
                    ' The grid row index locates the cell holding the key in column 0.
                    LigneToDelete = dtgvActuellesRègles.SelectedRows(i).Index
                    SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, TABLE_PARAM_DETAILS, "PAR_INDEX", "=", dtgvActuellesRègles(0, LigneToDelete).Value)
                Else
                    Exit For
                End If

            Next

            ' The reload drops the deleted rows from the grid and recomputes the summary label.
            INITIALISER_LES_CHAMPS()
            cmbTypesParamétrage_SelectedIndexChanged(Nothing, Nothing)

        End If


    End Sub

    ''' <summary>
    ''' Returns the input area to add mode, and each assignment raises the matching change handlers.
    ''' The liasse text is cleared before the column, so the index 2 that its handler forces is
    ''' replaced by the later reset to -1.
    ''' </summary>
    Public Sub INITIALISER_LES_CHAMPS()
        txtInitiales.Text = ""
        cmbTypeAffectation.SelectedIndex = -1
        cmbSensCalcul.SelectedIndex = -1
        txtLiasseDétails.Text = ""
        cmbColonne.SelectedIndex = -1
        ' These are the exact captions that the two button handlers test.
        btnValider.Text = "&Ajouter"
        btnAnnuler.Text = "&Quitter"
    End Sub

    '*************************************************************************************
    '*************************************************************************************
    '*************************************************************************************
    '*************************************************************************************
    '*************************************************************************************
    '*************************************************************************************
    '*************************************************************************************


    Private Sub VALIDITE_REGLE(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbColonne.SelectedIndexChanged, txtLiasseDétails.TextChanged
        'Se trouve avant la procédure principale
    End Sub

    ''' <summary>
    ''' Rebuilds the assigned balance for every rule in the grid, has frmTraitBalances re-check
    ''' unassigned accounts and reload both its balance grids, then closes. With an empty grid
    ''' nothing happens and the form stays open.
    ''' </summary>
    Private Sub btnAppliquerREGLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppliquerREGLE.Click

        ' ReglePARAM follows the same mapping as TYPE_PARAMETRAGE_CODE and is stored as
        ' BAL_PARAMETRAGE_ID on each row written.
        Dim ReglePARAM As String = My.Settings.lblCodeDossier
        '=== LE CODE DE PARAMETRAGE ENREGISTRE DEPEND DU TYPE DE PARAMETRAGE CHOISI =====
        '=== S'IL N'EST PAS PAR DEFAUT, ON NE VEUT PAS DE P000 comme paramètre, mais de la société si on est en Force pour CETTE société !!!

        Select Case Me.cmbTypesParamétrage.SelectedIndex
            Case 0
                ReglePARAM = "P000"
            Case 1
                ReglePARAM = "C000"
            Case 2
                ReglePARAM = My.Settings.lblCodeDossier
        End Select

        '------------------------------------------------------
        '====================================================
        '====== CREER les ENREGISTREMENTS 'N ET N_1 ET N_2' DANS 'LA BALANCE AFFECTEE' SELON LES REGLES INSCRITES DANS LA GRILLE ==========
        '====================================================

        '-------- lancer un traitement si la grille contient au moins une règle -----------------
        Dim INDEX_PARAM_ID As String
        Dim i As Integer


        ' All deletions run before any insertion, so a deletion for one grid rule cannot remove
        ' rows just written for another rule in the same click.
        If dtgvActuellesRègles.RowCount > 0 Then


            For i = 0 To dtgvActuellesRègles.RowCount - 1

                '=========== SUPPRIMER LES AFFECTATIONS EXISTANTES DES COMPTES GERES PAR LA REGLE =======

                INDEX_PARAM_ID = dtgvActuellesRègles(0, i).Value

                ' The deletion filter has no period column, so one call clears N, N_1 and N_2
                ' together for the current dossier, year and declaration.
                SUPPRIMER_AFFECTATIONS_COMMENCANT_PAR_INITIAUX_REGELS_GRILLE(INDEX_PARAM_ID, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, DECLARATION_ID)

            Next

        End If


        If dtgvActuellesRègles.RowCount > 0 Then

            For i = 0 To dtgvActuellesRègles.RowCount - 1

                ' Each rule is applied once per period, in the order N, N_1, N_2.
                INDEX_PARAM_ID = dtgvActuellesRègles(0, i).Value

                '=========== PASSER EN REVUE TOUS LES COMPTES POUR LESQUELS ON VEUT CREER L'ENREGISTREMENT =======
                APPLIQUER_REGLE_SELECTIONNEE(INDEX_PARAM_ID, _
                                             My.Settings.lblCodeDossier, _
                                             My.Settings.lblExercice_En_Cours, _
                                             DECLARATION_ID, _
                                             "N", _
                                             ReglePARAM)

                APPLIQUER_REGLE_SELECTIONNEE(INDEX_PARAM_ID, _
                                             My.Settings.lblCodeDossier, _
                                             My.Settings.lblExercice_En_Cours, _
                                             DECLARATION_ID, _
                                             "N_1", _
                                             ReglePARAM)

                APPLIQUER_REGLE_SELECTIONNEE(INDEX_PARAM_ID, _
                                             My.Settings.lblCodeDossier, _
                                             My.Settings.lblExercice_En_Cours, _
                                             DECLARATION_ID, _
                                             "N_2", _
                                             ReglePARAM)

            Next

            '-------------- vérifier les comptes non affectés --------------
            frmTraitBalances.PARCOURIR_BALANCES_VERIFIER_COMPTES_NON_AFFECTES(My.Settings.lblPathMDB, _
                                                                              My.Settings.lblCodeDossier, _
                                                                              My.Settings.lblExercice_En_Cours, _
                                                                              DECLARATION_ID, _
                                                                              "N")
            ' Unassigned accounts are checked for each of the three periods in turn, after every
            ' rule has been applied.
            frmTraitBalances.PARCOURIR_BALANCES_VERIFIER_COMPTES_NON_AFFECTES(My.Settings.lblPathMDB, _
                                                                              My.Settings.lblCodeDossier, _
                                                                              My.Settings.lblExercice_En_Cours, _
                                                                              DECLARATION_ID, _
                                                                              "N_1")
            frmTraitBalances.PARCOURIR_BALANCES_VERIFIER_COMPTES_NON_AFFECTES(My.Settings.lblPathMDB, _
                                                                              My.Settings.lblCodeDossier, _
                                                                              My.Settings.lblExercice_En_Cours, _
                                                                              DECLARATION_ID, _
                                                                              "N_2")

            '-------------- remplir datatable de la balance -------------------
            frmTraitBalances.INITIALISER_DATASET_GRILLE_BALANCE(My.Settings.lblPathMDB, _
                                                                My.Settings.lblCodeDossier, _
                                                                My.Settings.lblExercice_En_Cours, _
                                                                DECLARATION_ID, _
                                                                frmTraitBalances.BALANCE_EN_COURS)
            '-------------- remplir datatable de la balance traitée -------------------
            frmTraitBalances.INITIALISER_DATASET_GRILLE_BALANCE_TRAITEE(My.Settings.lblPathMDB, _
                                                                        My.Settings.lblCodeDossier, _
                                                                        My.Settings.lblExercice_En_Cours, _
                                                                        DECLARATION_ID, _
                                                                        frmTraitBalances.BALANCE_EN_COURS)

            '===================================
            '======== REFERMER LE FORMULAIRE =========
            '===================================
            Me.Close()

        End If


    End Sub

    ''' <summary>
    ''' Removes from the assigned-balance table the entries for the dossier, year and declaration
    ''' whose account relates to this rule's initials through the =+ operator of the delete helper.
    ''' The rule is loaded by PAR_INDEX and its first row read. Only PARAM_INITIAUX feeds the
    ''' delete; the other PARAM_ fields are refreshed along the way.
    ''' </summary>
    Private Sub SUPPRIMER_AFFECTATIONS_COMMENCANT_PAR_INITIAUX_REGELS_GRILLE(ByVal INDEX_PARAM_ID As String, ByVal _DOSSIER As String, ByVal _EXERCICE As String, ByVal _DECLARATION_ID As String)

        Dim DEBIT_AFFECTE, CREDIT_AFFECTE As Boolean

        DTS_PARAM_DETAILS = DTS(My.Settings.lblPathMDB, TABLE_PARAM_DETAILS, "PAR_INDEX", "=", INDEX_PARAM_ID)
        DTT_PARAM_DETAILS = DTS_PARAM_DETAILS.Tables(TABLE_PARAM_DETAILS)

        DEBIT_AFFECTE = False : CREDIT_AFFECTE = False
        DTR_PARAM_DETAILS = DTT_PARAM_DETAILS.Rows(0)

        '---------- RÉCUPÉRER TOUTES LES VARIABLES ----------------
        PARAM_INITIAUX = DTR_PARAM_DETAILS("PAR_DET_INITIALE")
        PARAM_TYPE = DTR_PARAM_DETAILS("PAR_DET_TYPE")
        PARAM_SENS = DTR_PARAM_DETAILS("PAR_DET_SENS_CALCUL")
        PARAM_LIASSE_CODE = DTR_PARAM_DETAILS("PAR_DET_LIASSE_F60")
        PARAM_COLONNE = DTR_PARAM_DETAILS("PAR_DET_LIASSE_COLONNE")


        Try
            ' A failed read, such as a DBNull label that cannot convert to String, is ignored and
            ' leaves the previous value in place.
            PARAM_LIASSE_LIBELLE = DTR_PARAM_DETAILS("PAR_DET_LIASSE_LIBELLE")
        Catch

        End Try

        '======= INITIALISER LA VARIABLE PARAM_LENTH_INITIALES _______
        PARAM_LENTH_INITIALES = Len(PARAM_INITIAUX)

        '-------- SUPPRIMER DE LA BALANCE AFFECTEE TOUS LES COMPTES COMMENCANT PAR CES INITIALES
        ConnexionBDD.SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, TABLE_DETAILS_BALANCE_TRAITEE, "BAL_DOSSIER", "=", _DOSSIER, "BAL_EXERCICE", "=", _EXERCICE, "BAL_DECLAR_ID", "=", _DECLARATION_ID, "BAL_COMPTE_ID", "=+", PARAM_INITIAUX)

    End Sub

    ''' <summary>
    ''' For one period, creates one assigned-balance row for each balance account that matches the
    ''' rule's initials, and marks that account's debit and/or credit as assigned. With debit 1200
    ''' and credit 300: SOLDE COMPENSE gives 900 (D-C) or -900 (C-D), SOLDE DEBITEUR gives 1200 or
    ''' -1200, and SOLDE CREDITEUR gives -300 or 300. The rule is reloaded by PAR_INDEX on each
    ''' call, so it is read three times per click.
    ''' </summary>
    Private Sub APPLIQUER_REGLE_SELECTIONNEE(ByVal INDEX_PARAM_ID As String, ByVal _DOSSIER As String, ByVal _EXERCICE As String, ByVal _DECLARATION_ID As String, ByVal _ANNEE_N_N_1 As String, ByVal _PARAMETRAGE_TYPE As String)

        Dim i, LenWhile As Integer
        Dim DEBIT_AFFECTE, CREDIT_AFFECTE As Boolean

        DTS_PARAM_DETAILS = DTS(My.Settings.lblPathMDB, TABLE_PARAM_DETAILS, "PAR_INDEX", "=", INDEX_PARAM_ID)
        DTT_PARAM_DETAILS = DTS_PARAM_DETAILS.Tables(TABLE_PARAM_DETAILS)

        DEBIT_AFFECTE = False : CREDIT_AFFECTE = False
        ' The first row of the PAR_INDEX query is taken as the rule.
        DTR_PARAM_DETAILS = DTT_PARAM_DETAILS.Rows(0)
        '-------- RÉCUPÉRER TOUTES LES VARIABLES ----------------
        PARAM_INITIAUX = DTR_PARAM_DETAILS("PAR_DET_INITIALE")
        PARAM_TYPE = DTR_PARAM_DETAILS("PAR_DET_TYPE")
        PARAM_SENS = DTR_PARAM_DETAILS("PAR_DET_SENS_CALCUL")
        PARAM_LIASSE_CODE = DTR_PARAM_DETAILS("PAR_DET_LIASSE_F60")
        PARAM_COLONNE = DTR_PARAM_DETAILS("PAR_DET_LIASSE_COLONNE")


        ' If reading the label fails, PARAM_LIASSE_LIBELLE is emptied, and that empty value is
        ' written into the allocated row.
        Try
            PARAM_LIASSE_LIBELLE = DTR_PARAM_DETAILS("PAR_DET_LIASSE_LIBELLE")
        Catch
            PARAM_LIASSE_LIBELLE = ""

        End Try

        '======= INITIALISER LA VARIABLE PARAM_LENTH_INITIALES _______
        PARAM_LENTH_INITIALES = Len(PARAM_INITIAUX)

        ' Balance rows of this dossier, year, declaration and period whose account relates to the
        ' initials through the =+ operator, as in the deletion step.
        DTS_DETAILS_BALANCE = DTS(My.Settings.lblPathMDB, TABLE_DETAILS_BALANCE, "BAL_DOSSIER", "=", _DOSSIER, "BAL_EXERCICE", "=", _EXERCICE, "BAL_DECLAR_ID", "=", _DECLARATION_ID, "BAL_N_OU_N_1", "=", _ANNEE_N_N_1, "BAL_COMPTE_ID", "=+", PARAM_INITIAUX)
        DTT_DETAILS_BALANCE = DTS_DETAILS_BALANCE.Tables(TABLE_DETAILS_BALANCE)
        '================ AFFECTER LES VARIABLES DE LA BALANCE =========================
        LenWhile = DTT_DETAILS_BALANCE.Rows.Count - 1

        ' With no matching rows the bound is -1, so the loop body never runs.
        For i = 0 To LenWhile
            DTR_DETAILS_BALANCE = DTT_DETAILS_BALANCE.Rows(i)

            BALANCE_COMPTE = DTR_DETAILS_BALANCE("BAL_COMPTE_ID")
            BALANCE_LIBELLE = DTR_DETAILS_BALANCE("BAL_COMPTE_LIBELLE")
            BALANCE_MNT_DEBIT = DTR_DETAILS_BALANCE("BAL_SOLDE_DEBIT")
            BALANCE_MNT_CREDIT = DTR_DETAILS_BALANCE("BAL_SOLDE_CREDIT")

            '====================================================================
            '====================================================================
            '================== LE MONTANT AFFECTE A LA LIASSE =================
            Select Case PARAM_TYPE

                ' A compensated balance marks both sides as assigned; the debtor and creditor
                ' types each mark only their own side.
                Case "SOLDE COMPENSE"

                    Select Case PARAM_SENS
                        Case "D-C"
                            BALANCE_AFFECTEE_MONTANT = BALANCE_MNT_DEBIT - BALANCE_MNT_CREDIT
                        Case "C-D"
                            BALANCE_AFFECTEE_MONTANT = BALANCE_MNT_CREDIT - BALANCE_MNT_DEBIT
                    End Select

                    DEBIT_AFFECTE = True
                    CREDIT_AFFECTE = True

                Case "SOLDE DEBITEUR"

                    '================= TOUS LES COMPTES DONT IL EST DEBITEUR =========
                    Select Case PARAM_SENS
                        Case "D-C"
                            BALANCE_AFFECTEE_MONTANT = BALANCE_MNT_DEBIT
                        Case "C-D"
                            BALANCE_AFFECTEE_MONTANT = -BALANCE_MNT_DEBIT
                    End Select

                    DEBIT_AFFECTE = True
                    CREDIT_AFFECTE = False

                Case "SOLDE CREDITEUR"

                    '================= TOUS LES COMPTES DONT IL EST CREDITEUR =========
                    Select Case PARAM_SENS
                        Case "D-C"
                            BALANCE_AFFECTEE_MONTANT = -BALANCE_MNT_CREDIT
                        Case "C-D"
                            BALANCE_AFFECTEE_MONTANT = BALANCE_MNT_CREDIT
                    End Select

                    DEBIT_AFFECTE = False
                    CREDIT_AFFECTE = True

            End Select

            '========================================================================
            '========================================================================
            '=== CREER UN ENREGISTREMENT DANS LA BALANCE TRAITEE POUR CET ENREGISTREMENT ================
            '============== DANS LA BALANCE TRAITEE ===================

            DTS_DETAILS_BALANCE_TRAITEE = DTS(My.Settings.lblPathMDB, TABLE_DETAILS_BALANCE_TRAITEE, "BAL_DOSSIER", "=", _DOSSIER, "BAL_EXERCICE", "=", _EXERCICE, "BAL_DECLAR_ID", "=", _DECLARATION_ID, "BAL_N_OU_N_1", "=", _ANNEE_N_N_1)
            ' The assigned-balance set is queried again for each account, so the new row goes into
            ' a freshly loaded table for this period.
            DTT_DETAILS_BALANCE_TRAITEE = DTS_DETAILS_BALANCE_TRAITEE.Tables(TABLE_DETAILS_BALANCE_TRAITEE)

            DTR_DETAILS_BALANCE_TRAITEE = DTT_DETAILS_BALANCE_TRAITEE.NewRow

            DTR_DETAILS_BALANCE_TRAITEE("BAL_DOSSIER") = _DOSSIER
            DTR_DETAILS_BALANCE_TRAITEE("BAL_EXERCICE") = _EXERCICE
            DTR_DETAILS_BALANCE_TRAITEE("BAL_DECLAR_ID") = _DECLARATION_ID
            DTR_DETAILS_BALANCE_TRAITEE("BAL_N_OU_N_1") = _ANNEE_N_N_1
            DTR_DETAILS_BALANCE_TRAITEE("BAL_COMPTE_ID") = BALANCE_COMPTE
            DTR_DETAILS_BALANCE_TRAITEE("BAL_COMPTE_LIBELLE") = BALANCE_LIBELLE
            DTR_DETAILS_BALANCE_TRAITEE("BAL_SOLDE_DEBIT") = BALANCE_MNT_DEBIT
            DTR_DETAILS_BALANCE_TRAITEE("BAL_SOLDE_CREDIT") = BALANCE_MNT_CREDIT
            DTR_DETAILS_BALANCE_TRAITEE("BAL_LIASSE_DETAILS") = PARAM_LIASSE_CODE
            DTR_DETAILS_BALANCE_TRAITEE("BAL_LIASSE_COLONNE") = PARAM_COLONNE
            DTR_DETAILS_BALANCE_TRAITEE("BAL_LIASSE_MONTANT") = BALANCE_AFFECTEE_MONTANT
            DTR_DETAILS_BALANCE_TRAITEE("BAL_LIASSE_LIBELLE") = PARAM_LIASSE_LIBELLE
            ' The scope comes from the caller's ReglePARAM, not from the rule's own PAR_ID.
            DTR_DETAILS_BALANCE_TRAITEE("BAL_PARAMETRAGE_ID") = _PARAMETRAGE_TYPE

            ' The filled row, its DataSet and DataTable go to the shared add helper, together with
            ' the database path and table name.
            AJOUTER_ENREGISTREMENT_A_DATASET(DTR_DETAILS_BALANCE_TRAITEE, DTS_DETAILS_BALANCE_TRAITEE, DTT_DETAILS_BALANCE_TRAITEE, My.Settings.lblPathMDB, TABLE_DETAILS_BALANCE_TRAITEE)

            '============ VALIDER LA REGLE POUR LE COMPTE ==========
            DTS_DETAILS_BALANCE_1 = DTS(My.Settings.lblPathMDB, TABLE_DETAILS_BALANCE, "BAL_DOSSIER", "=", _DOSSIER, "BAL_EXERCICE", "=", _EXERCICE, "BAL_DECLAR_ID", "=", _DECLARATION_ID, "BAL_N_OU_N_1", "=", _ANNEE_N_N_1, "BAL_COMPTE_ID", "=", BALANCE_COMPTE)
            DTT_DETAILS_BALANCE_1 = DTS_DETAILS_BALANCE_1.Tables(TABLE_DETAILS_BALANCE)
            ' The account is read again by its exact number and the first row is updated.
            ' DTR_DETAILS_BALANCE, from the prefix query the loop still runs over, stays
            ' untouched.
            DTR_DETAILS_BALANCE_1 = DTT_DETAILS_BALANCE_1.Rows(0)


            ' Flags are only ever set to True here, so a side assigned by an earlier rule stays
            ' assigned.
            If DEBIT_AFFECTE = True Then DTR_DETAILS_BALANCE_1("BAL_DEB_AFFECTE") = True
            If CREDIT_AFFECTE = True Then DTR_DETAILS_BALANCE_1("BAL_CRD_AFFECTE") = True

            ' Writes the flag change back through the modify helper, using the exact-account
            ' DataSet.
            MODIFIER_ENREGISTREMENT_A_DATASET(DTR_DETAILS_BALANCE_1, DTS_DETAILS_BALANCE_1, DTT_DETAILS_BALANCE_1, My.Settings.lblPathMDB, TABLE_DETAILS_BALANCE)

            '----------------------------
            DTS_DETAILS_BALANCE_TRAITEE.Clear()
            ' The set is rebuilt on the next iteration, so it is emptied and released after each
            ' add.
            DTS_DETAILS_BALANCE_TRAITEE.Dispose()
            DTT_DETAILS_BALANCE_TRAITEE.Clear()
            DTT_DETAILS_BALANCE_TRAITEE.Dispose()

        Next

    End Sub


End Class
