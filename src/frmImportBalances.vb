' Lets the user paste a trial balance from the clipboard into a grid, tag four of its columns as
' account number, label, debit balance and credit balance, audit the rows, and then replace the
' stored balance of one declaration with them. The mapping handlers (context menu or template
' checkbox) set each column's Name, and the audit and the import read cells by that Name; header
' text is only for display. The audit keeps each row's outcome only as its ForeColor (red
' blocking, green non-blocking, blue clean), which the filter options read back, and it writes its
' messages into a trailing Commentaire column. Paste, clear and cancel disable the import button,
' so the expected order is paste, map, audit, import. DECLARATION_ID and BAL_N_OU_N_1 are public
' fields this form never assigns, so the caller must set them before an import. Each import
' appends its start, its failures and its counts to a JI.txt journal.
Imports System.IO
Imports System.IO.File
Imports System.Data.OleDb
Imports System.Data

Public Class frmImportBalances

    ''' <summary>
    ''' Year kind of the balance being imported. It is written into every balance row and used as a
    ''' key for the read and delete, and the declaration update matches it against "N", "N_1" and
    ''' "N_2". Any other value sets no declaration flag.
    ''' </summary>
    Public BAL_N_OU_N_1 As String
    ''' <summary>
    ''' Declaration and balance datasets, tables and rows are fields rather than locals, so the
    ''' load, the edit and the save calls can share them. Only the import methods fill them.
    ''' </summary>
    Public DTS_DETAILS_BALANCE As DataSet
    Public DTS_DETAILS_DECLARATION As DataSet
    Public DTT_DETAILS_BALANCE As DataTable
    Public DTT_DETAILS_DECLARATION As DataTable
    ''' <summary>
    ''' These names are used both as the database table names and as the DataTable names looked up
    ''' in the DataSets that ConnexionBDD.DTS returns.
    ''' </summary>
    Public TABLE_DETAILS_BALANCE As String = "_005_BALANCES"
    Public TABLE_DETAILS_DECLRATION As String = "_003_DECLARATIONS"
    Public DECLARATION_ID As String
    Public DTR_DETAILS_BALANCE As DataRow
    Public DTR_DETAILS_DECLARATION As DataRow
    ''' <summary>
    ''' Last cell the pointer entered, set by CellMouseEnter. The column context-menu handlers act
    ''' on its ColumnIndex. Until a cell has been entered it is Nothing, and reading ColumnIndex
    ''' then raises an exception that each handler's Try shows in a message box.
    ''' </summary>
    Dim mouseLocation As DataGridViewCellEventArgs

    Public Sub COPYY()

        ' Puts the selected cells on the clipboard in the grid's clipboard formats. The "copy
        ' selection" menu item reaches it.
        Dim d As DataObject = dtgvImportFromExcel.GetClipboardContent
        Clipboard.SetDataObject(d)

    End Sub

    Private Sub frmImportExcel_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Runs on every activation, so the main window always points at whichever child form was
        ' last brought to the front.
        frmPrincipal.ACTIVE_FORM = Me
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmImportExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.MdiParent = frmPrincipal
            ' Pins the child window to the top edge of the parent's client area.
            Me.Top = 0

            ' Import stays off until an audit has run over the current data.
            btnImporterDonnées.Enabled = False
            dtgvImportFromExcel.ContextMenuStrip = CntxtMnuGrilleImport
            MISE_EN_FORME_GRILLEE(dtgvImportFromExcel)
            dtgvImportFromExcel.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            ' A 50-pixel header row leaves room for the two-word titles that GESTION_COLONNES
            ' gives mapped columns.
            dtgvImportFromExcel.ColumnHeadersHeight = 50
            dtgvImportFromExcel.MultiSelect = True
            dtgvImportFromExcel.ReadOnly = False
            MSF_BUTT_DEFAULT(btnAnnuler)
            MSF_BUTT_DEFAULT(btnAuditerLIgnes)
            MSF_BUTT_DEFAULT(btnColler)
            MSF_BUTT_DEFAULT(btnImporterDonnées)

            ' The four buttons share the same hover handlers, so their look changes the same way
            ' as in the rest of the program.
            AddHandler btnAnnuler.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
            AddHandler btnAnnuler.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
            AddHandler btnColler.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
            AddHandler btnColler.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
            AddHandler btnAuditerLIgnes.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
            AddHandler btnAuditerLIgnes.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
            AddHandler btnImporterDonnées.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
            AddHandler btnImporterDonnées.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as btnColler. New data has not been audited, so import is disabled again, and the
    ''' cancel button is armed to clear the grid.
    ''' </summary>
    Private Sub CntxtMnuColler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtMnuColler.Click

        Try
            ConnexionBDD.PasteClipboardToDataGridView(dtgvImportFromExcel)
            btnImporterDonnées.Enabled = False
            btnAnnuler.Text = "&Annuler"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub dtgvImportFromExcel_CellMouseEnter(ByVal sender As Object, ByVal location As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgvImportFromExcel.CellMouseEnter

        ' Kept so the context menu, opened later by a right click, knows which column it was
        ' opened over. Header cells count too, since their ColumnIndex is valid.
        mouseLocation = location

    End Sub

    Private Sub CntxtMnuVider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtMnuVider.Click

        Try
            ' Setting ColumnCount to 0 drops the columns themselves, so every mapping and the
            ' Commentaire column are lost and must be redone after the next paste.
            dtgvImportFromExcel.RowCount = 0
            dtgvImportFromExcel.ColumnCount = 0
            btnImporterDonnées.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnColler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColler.Click

        Try
            ConnexionBDD.PasteClipboardToDataGridView(dtgvImportFromExcel)
            btnImporterDonnées.Enabled = False
            btnAnnuler.Text = "&Annuler"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Two-state button whose text is its state. After a paste it reads "&amp;Annuler" and clears
    ''' the grid, then switches to "&amp;Quitter", and the next click closes the form. Any other
    ''' text does nothing.
    ''' </summary>
    Private Sub btnAnnuler_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click

        Try
            If btnAnnuler.Text = "&Quitter" Then
                Me.Close()
            ElseIf btnAnnuler.Text = "&Annuler" Then
                dtgvImportFromExcel.RowCount = 0
                dtgvImportFromExcel.ColumnCount = 0
                btnImporterDonnées.Enabled = False
                btnAnnuler.Text = "&Quitter"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub CntxtSupprimerSélection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtSupprimerSélection.Click

        Try
            If dtgvImportFromExcel.SelectedRows.Count > 0 Then

                ' MsgBox returns a MsgBoxResult, held here as an Integer and compared back with
                ' MsgBoxResult.Yes.
                Dim REPONSE As Integer = MsgBox("Vous êtes sur le point de supprimer toute la sélection. Vouolez-vous continuer?", MsgBoxStyle.YesNo)
                If REPONSE = MsgBoxResult.Yes Then

                    ' Walks backwards because each removal also drops the row from SelectedRows.
                    ' For three selected rows, j takes 2, 1, 0, so lower indices stay valid.
                    ' Hidden rows are skipped, so a row kept out of view by a filter is never
                    ' deleted. Selecting cells without selecting whole rows leaves SelectedRows
                    ' empty, and nothing happens.
                    For j As Integer = dtgvImportFromExcel.SelectedRows.Count - 1 To 0 Step -1
                        If dtgvImportFromExcel.SelectedRows(j).Visible = True Then dtgvImportFromExcel.Rows.RemoveAt(dtgvImportFromExcel.SelectedRows(j).Index)
                    Next

                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Audits the grid in three passes. It first requires all four mapped Names and otherwise
    ''' leaves the grid untouched. It then makes sure the last column is the comment column. Finally
    ''' it checks each visible row and colours it. Import is enabled at the end even when red rows
    ''' remain.
    ''' </summary>
    Private Sub btnAuditerLIgnes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuditerLIgnes.Click

        Try

            Dim ID_EXISTE As Boolean = False
            Dim LIBELLE_EXISTE As Boolean = False
            Dim DEBIT_EXISTE As Boolean = False
            Dim CREDIT_EXISTE As Boolean = False

            For Each dtgvColumn As DataGridViewColumn In dtgvImportFromExcel.Columns
                Dim NOM_COLONNE As String = dtgvColumn.Name
                ' One If…Else If statement joined by line continuations, so each column sets at
                ' most one flag. Columns are matched by Name, never by header text.
                If NOM_COLONNE = "BAL_COMPTE_ID" Then ID_EXISTE = True _
                Else If NOM_COLONNE = "BAL_COMPTE_LIBELLE" Then LIBELLE_EXISTE = True _
                Else If NOM_COLONNE = "BAL_SOLDE_DEBIT" Then DEBIT_EXISTE = True _
                Else If NOM_COLONNE = "BAL_SOLDE_CREDIT" Then CREDIT_EXISTE = True

            Next dtgvColumn

            ' All four must be found. Unmapped columns, named NON_AFFECTEE or left with their
            ' pasted names, are ignored.
            If ID_EXISTE = False Or LIBELLE_EXISTE = False Or DEBIT_EXISTE = False Or CREDIT_EXISTE = False Then

                MsgBox("Les colonnes ci-dessous doivent obligatoirement exister dans les données à importer :" & ControlChars.NewLine & ControlChars.NewLine & _
                       "- Num. Compte" & ControlChars.NewLine & _
                       "- Intitulé" & ControlChars.NewLine & _
                       "- Soldes Débiteurs" & ControlChars.NewLine & _
                       "- Soldes Créditeurs")
                Exit Sub

            End If

            'AJOUT D'UNE COLONNE COMMENTAIRE POUR ALIMENTER L'OBSERVATION
            If Not dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).HeaderText = "Commentaire" Then
                ' Added only when the last column is not already titled "Commentaire", so running
                ' the audit again reuses it. Every message below goes to ColumnCount - 1, which
                ' relies on this column staying last.
                dtgvImportFromExcel.Columns.Add("COMMENTAIRE", "Commentaire")
                dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            End If

            For I = 0 To dtgvImportFromExcel.Rows.Count - 1

                ' Percentage of rows reached. With 4 rows, I=0 gives 25 and I=3 gives 100. With no
                ' rows the loop never runs. The Refresh forces a repaint, because the loop keeps
                ' the UI thread busy, and its failure is ignored.
                ProgressBar1.Value = CInt(((I + 1) / dtgvImportFromExcel.Rows.Count) * 100)
                Try
                    ProgressBar1.Refresh()
                Catch

                End Try
                Dim NOM_COLONNE As String
                ' Rows hidden by a filter are not audited again and keep their earlier colour and
                ' message.
                If dtgvImportFromExcel.Rows(I).Visible = True Then
                    'Traitement des lignes
                    Dim ERREUR_BLOQUANTE As Boolean = False
                    Dim ERREUR_NON_BLOQUANTE As Boolean = False
                    ' Columns are checked left to right. For a blocking error the jump to suivant
                    ' skips the remaining columns. Non-blocking errors only set a flag, so a later
                    ' message overwrites an earlier one in the comment cell.
                    For J = 0 To dtgvImportFromExcel.Columns.Count - 1

                        NOM_COLONNE = dtgvImportFromExcel.Columns(J).Name

                        If NOM_COLONNE = "BAL_COMPTE_ID" Then
                            ' In VB a Nothing cell compares equal to "", so an empty cell and a
                            ' missing value are both blocking here.
                            If dtgvImportFromExcel(J, I).Value = "" Then
                                ERREUR_BLOQUANTE = True
                                dtgvImportFromExcel(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le numéro de compte est obligatoire, et ne doit pas être vide."
                                GoTo suivant
                            ElseIf Not NUM_COMPTE_VALIDE(dtgvImportFromExcel(J, I).Value) Then
                                ERREUR_BLOQUANTE = True
                                dtgvImportFromExcel(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le numéro de compte doit commencer par 1, 2, 3, 4, 5, 6 ou 7."
                                GoTo suivant
                            End If
                        ElseIf NOM_COLONNE = "BAL_COMPTE_LIBELLE" Then
                            If dtgvImportFromExcel(J, I).Value = "" Then
                                ERREUR_BLOQUANTE = True
                                dtgvImportFromExcel(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Intitulé' ne doit pas être vide."
                                GoTo suivant
                            End If
                        ElseIf NOM_COLONNE = "BAL_SOLDE_DEBIT" Then
                            ' TryParse follows the current culture's number format. An empty or
                            ' text cell, "abc" for example, fails and gives a non-blocking (green)
                            ' row. The parsed value is not written back; the zero announced in the
                            ' message comes from the import's failed conversion.
                            Dim retourne_un_double As Boolean
                            Dim contenu_de_cette_cellule As String = dtgvImportFromExcel(J, I).Value
                            Dim valeur_double As Double = 0
                            retourne_un_double = Double.TryParse(contenu_de_cette_cellule, valeur_double)
                            If Not retourne_un_double Then
                                ERREUR_NON_BLOQUANTE = True
                                dtgvImportFromExcel(dtgvImportFromExcel.ColumnCount - 1, I).Value = _
                              "Le champs 'Soldes Débiteurs' doit être de type double. Sera remplacé par '0.000'"
                            End If
                        ElseIf NOM_COLONNE = "BAL_SOLDE_CREDIT" Then
                            Dim retourne_un_double As Boolean
                            Dim contenu_de_cette_cellule As String = dtgvImportFromExcel(J, I).Value
                            Dim valeur_double As Double = 0
                            retourne_un_double = Double.TryParse(contenu_de_cette_cellule, valeur_double)
                            If Not retourne_un_double Then
                                ERREUR_NON_BLOQUANTE = True
                                dtgvImportFromExcel(dtgvImportFromExcel.ColumnCount - 1, I).Value = _
                              "Le champs 'Soldes Créditeurs' doit être de type double. Sera remplacé par '0.000'"
                            End If
                        End If
                    Next J
' Reached after the last column, or straight from the GoTo on the first blocking error.
suivant:

                    ' The row's ForeColor is the only record of the outcome. The filters match
                    ' these exact colours, and the red rows are the blocking ones.
                    If ERREUR_BLOQUANTE Then
                        dtgvImportFromExcel.Rows(I).DefaultCellStyle.ForeColor = Color.Red

                    ElseIf ERREUR_NON_BLOQUANTE Then
                        dtgvImportFromExcel.Rows(I).DefaultCellStyle.ForeColor = Color.Green

                    Else
                        dtgvImportFromExcel.Rows(I).DefaultCellStyle.ForeColor = Color.Blue
                        ' Clears any message left by an earlier audit of this row.
                        dtgvImportFromExcel(dtgvImportFromExcel.ColumnCount - 1, I).Value = ""

                    End If

                End If

            Next I

            ' Enabled even when red rows exist. The import method runs its own blocking-error
            ' check before it writes anything.
            btnImporterDonnées.Enabled = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the option being unchecked and for the one being checked, so
    ''' each filter acts only on the option that became checked.
    ''' </summary>
    Private Sub optToutes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optToutes.CheckedChanged

        Try
            If optToutes.Checked Then
                For Each dtgvLigne As DataGridViewRow In dtgvImportFromExcel.Rows
                    dtgvLigne.Visible = True
                Next dtgvLigne
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shows only red (blocking) rows and hides every other row, including rows never audited.
    ''' </summary>
    Private Sub optErreursBloquantes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optErreursBloquantes.CheckedChanged

        Try
            If optErreursBloquantes.Checked Then
                For Each dtgvLigne As DataGridViewRow In dtgvImportFromExcel.Rows
                    If Not dtgvLigne.DefaultCellStyle.ForeColor = Color.Red Then
                        dtgvLigne.Visible = False
                    Else
                        dtgvLigne.Visible = True
                    End If
                Next dtgvLigne
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows only green rows, those with a non-numeric balance that will be imported as zero.
    ''' </summary>
    Private Sub optErreursNonBloquantes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optErreursNonBloquantes.CheckedChanged

        Try
            If optErreursNonBloquantes.Checked Then
                For Each dtgvLigne As DataGridViewRow In dtgvImportFromExcel.Rows
                    If Not dtgvLigne.DefaultCellStyle.ForeColor = Color.Green Then
                        dtgvLigne.Visible = False
                    Else
                        dtgvLigne.Visible = True
                    End If
                Next dtgvLigne
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the rows the import would accept, blue and green. Rows never audited have no colour of
    ''' these two and are hidden. Hiding only changes the display, because the import reads every
    ''' row.
    ''' </summary>
    Private Sub optHorsErreursBloquantes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optHorsErreursBloquantes.CheckedChanged

        Try
            If optHorsErreursBloquantes.Checked Then
                For Each dtgvLigne As DataGridViewRow In dtgvImportFromExcel.Rows
                    If dtgvLigne.DefaultCellStyle.ForeColor = Color.Blue Or dtgvLigne.DefaultCellStyle.ForeColor = Color.Green Then
                        dtgvLigne.Visible = True
                    Else
                        dtgvLigne.Visible = False
                    End If
                Next dtgvLigne
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Selects hidden rows too. A later delete still removes only the visible ones.
    ''' </summary>
    Private Sub cntxtSélectionnerTout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtSélectionnerTout.Click

        Try
            For Each dtgvLigne As DataGridViewRow In dtgvImportFromExcel.Rows
                dtgvLigne.Selected = True
            Next dtgvLigne
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a DataTable shaped like the balance table, refuses to run while blocking errors
    ''' remain, and logs the start. It copies every grid row with a non-zero balance into that
    ''' table, reads the stored balance for this declaration and year kind, deletes it, and inserts
    ''' the new rows in one call, putting the stored rows back if that call throws. Only when
    ''' nothing failed is the declaration flagged as imported.
    ''' </summary>
    Private Sub IMPORTER_BALANCES_NOUVELLE_METHODE()

        With dtgvImportFromExcel

            Dim NUM_COMPTE As String
            Dim LIBELLE_COMPTE As String
            Dim SOLDE_DEBIT As Double
            Dim SOLDE_CREDIT As Double
            Dim NOMBRE_ENREGISTREMENTS_A_IMPORTER As Integer
            Dim NOMBRE_ENREGISTREMENTS_IMPORTES As Integer
            Dim NOMBRE_ENREGISTREMENTS_ECHOUES As Integer

            ' Captured once. Every row is read, visible or hidden, because the filters do not
            ' remove rows from Rows.
            Dim NOMBRE_DE_LIGNES_A_IMPORTER As Integer = .Rows.Count

            Dim dtt_balances_importees As New DataTable 'variable pour recevoir les enregistrements
            dtt_balances_importees.Dispose()
            dtt_balances_importees.Clear()

            ' Gives the table the columns of TABLE_DETAILS_BALANCE, so every column name assigned
            ' to DTR_DETAILS_BALANCE below must exist in it.
            ConnexionBDD.CréerTableIdentiqueAccess(dtt_balances_importees, My.Settings.lblPathMDB, _
                                                   "<mot_de_passe_bdd>", TABLE_DETAILS_BALANCE) 'on crée le datatable identique à celui dont on a besoin

            ' The check is made before the journal is touched, so a refused import leaves no trace
            ' in JI.txt.
            Dim TRAITEMENT_EST_BLOQUE_PAR_ERREUR As Boolean = ConnexionBDD.Vérifier_Si_Grille_Contient_Erreurs_Bloquantes(dtgvImportFromExcel)
            If TRAITEMENT_EST_BLOQUE_PAR_ERREUR Then

                MsgBox("Il existe encore des erreurs bloquantes, veuillez nettoyer les données à importer.")
                Exit Sub

            End If

            'Traitement de création de fichier texte JI.txt
            Dim PATH_ET_FICHIER As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Quanelor Consult\Quanelor Liasse\JI.txt"

            ' Writes the journal's opening block for this operation with the folder code and name,
            ' the declaration and the year kind. Failures and the closing counts are appended to
            ' the same file later.
            ConnexionBDD.SW_ECRIRE_LANCEMENT_OPERATION_BALANCE("IMPORTATION", _
                                                                PATH_ET_FICHIER, _
                                                                My.Settings.lblCodeDossier, My.Settings.lblRaisonDossier, Me.DECLARATION_ID, Me.BAL_N_OU_N_1)

            ' A_IMPORTER counts every grid row, zero-balance rows included, so it can exceed
            ' IMPORTES plus ECHOUES. IMPORTES counts rows added to the DataTable, before anything
            ' reaches the database.
            NOMBRE_ENREGISTREMENTS_A_IMPORTER = 0
            NOMBRE_ENREGISTREMENTS_IMPORTES = 0
            NOMBRE_ENREGISTREMENTS_ECHOUES = 0


            For I = 0 To (NOMBRE_DE_LIGNES_A_IMPORTER - 1)

                NOMBRE_ENREGISTREMENTS_A_IMPORTER = NOMBRE_ENREGISTREMENTS_A_IMPORTER + 1
                ProgressBar1.Value = CInt(((I + 1) / NOMBRE_DE_LIGNES_A_IMPORTER) * 100)
                Try
                    ProgressBar1.Refresh()
                Catch

                End Try

                ' Cells are looked up by column Name, so the four names set during mapping must
                ' still be present when the import runs.
                NUM_COMPTE = .Rows(I).Cells("BAL_COMPTE_ID").Value
                LIBELLE_COMPTE = .Rows(I).Cells("BAL_COMPTE_LIBELLE").Value
                Try
                    ' Assigning the cell's Object to a Double converts numeric text in the current
                    ' culture. An empty or non-numeric value throws and falls back to 0, which is
                    ' the zero the audit's green message announced.
                    SOLDE_DEBIT = .Rows(I).Cells("BAL_SOLDE_DEBIT").Value

                Catch
                    SOLDE_DEBIT = 0
                End Try

                Try
                    SOLDE_CREDIT = .Rows(I).Cells("BAL_SOLDE_CREDIT").Value

                Catch
                    SOLDE_CREDIT = 0
                End Try

                ' A row with both balances zero is skipped. For example, debit 0 and credit 0 is
                ' counted in A_IMPORTER but neither imported nor failed.
                If Not (SOLDE_DEBIT = 0 And SOLDE_CREDIT = 0) Then

                    ' Ajoute une ligne au datatable des balances
                    DTR_DETAILS_BALANCE = dtt_balances_importees.NewRow

                    ' The four key values are the same ones used for the read and the delete
                    ' below, so the inserted rows replace exactly the rows that were removed.
                    DTR_DETAILS_BALANCE("BAL_DOSSIER") = My.Settings.lblCodeDossier
                    DTR_DETAILS_BALANCE("BAL_EXERCICE") = My.Settings.lblExercice_En_Cours
                    DTR_DETAILS_BALANCE("BAL_DECLAR_ID") = Me.DECLARATION_ID
                    DTR_DETAILS_BALANCE("BAL_N_OU_N_1") = Me.BAL_N_OU_N_1
                    DTR_DETAILS_BALANCE("BAL_COMPTE_ID") = NUM_COMPTE
                    DTR_DETAILS_BALANCE("BAL_COMPTE_LIBELLE") = LIBELLE_COMPTE
                    DTR_DETAILS_BALANCE("BAL_SOLDE_DEBIT") = SOLDE_DEBIT
                    DTR_DETAILS_BALANCE("BAL_SOLDE_CREDIT") = SOLDE_CREDIT

                    Try

                        ' Rows.Add throws when the row breaks a constraint of the created table.
                        ' The row is then counted as failed, shown, and logged with its running
                        ' failure number and account, and the loop goes on.
                        dtt_balances_importees.Rows.Add(DTR_DETAILS_BALANCE)
                        NOMBRE_ENREGISTREMENTS_IMPORTES = NOMBRE_ENREGISTREMENTS_IMPORTES + 1

                    Catch EX As Exception

                        NOMBRE_ENREGISTREMENTS_ECHOUES = NOMBRE_ENREGISTREMENTS_ECHOUES + 1
                        MsgBox(EX.Message)

                        'Traitement d'écriture d'erreur dans JI.txt
                        ConnexionBDD.SW_ECRIRE_LIGNE_ERREUR_BALANCE(PATH_ET_FICHIER, NOMBRE_ENREGISTREMENTS_ECHOUES, NUM_COMPTE)

                    End Try

                End If

            Next I

            ' The stored rows are read before they are deleted, so that a failed insert can put
            ' them back.
            Dim dtt_balances_enregistrees As DataTable = ConnexionBDD.DTS(My.Settings.lblPathMDB, Me.TABLE_DETAILS_BALANCE, _
                                                            "BAL_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                                            "BAL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, _
                                                            "BAL_DECLAR_ID", "=", Me.DECLARATION_ID, _
                                                            "BAL_N_OU_N_1", "=", BAL_N_OU_N_1, _
                                                            Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False).Tables(Me.TABLE_DETAILS_BALANCE)
            'Vider l'existant afin de ré-insérer à partir du datatable dtt_balances_importees :
            ConnexionBDD.SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, Me.TABLE_DETAILS_BALANCE, _
                                                            "BAL_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                                            "BAL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, _
                                                            "BAL_DECLAR_ID", "=", Me.DECLARATION_ID, _
                                                            "BAL_N_OU_N_1", "=", BAL_N_OU_N_1, _
                                                            Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
            'Insertion des balances dans la table
            Try
                ' Inserts every row of the table except the BAL_ID column, leaving that value to
                ' the database.
                ConnexionBDD.InsertDataFromDataTable_Exclure_Colonne_AutoIncrementee(dtt_balances_importees, My.Settings.lblPathMDB, _
                                                              "<mot_de_passe_bdd>", Me.TABLE_DETAILS_BALANCE, "BAL_ID")
            Catch
                ' The insert rolled back its rows: the stored balance is written again, and every
                ' row counts as failed.
                ConnexionBDD.InsertDataFromDataTable_Exclure_Colonne_AutoIncrementee(dtt_balances_enregistrees, My.Settings.lblPathMDB, _
                                                              "<mot_de_passe_bdd>", Me.TABLE_DETAILS_BALANCE, "BAL_ID")
                ' After a failed insert nothing new is stored. For example, 120 added and 2 failed
                ' become 0 imported and 122 failed, so the error branch below is taken.
                NOMBRE_ENREGISTREMENTS_ECHOUES = NOMBRE_ENREGISTREMENTS_ECHOUES + NOMBRE_ENREGISTREMENTS_IMPORTES
                NOMBRE_ENREGISTREMENTS_IMPORTES = 0
            End Try

            ' Any failure, whether one row refused by the DataTable or the whole insert, takes the
            ' error branch. After row-level failures the rows that were added have still replaced
            ' the stored balance, but the declaration is not flagged.
            If NOMBRE_ENREGISTREMENTS_ECHOUES = 0 Then
                'Traitement de fin d'importation dans JI.txt
                ConnexionBDD.SW_ECRIRE_FIN_OPERATION_VIREMENT(PATH_ET_FICHIER, NOMBRE_ENREGISTREMENTS_A_IMPORTER, NOMBRE_ENREGISTREMENTS_IMPORTES, _
                                                              NOMBRE_ENREGISTREMENTS_ECHOUES, True)

                ' Close does not end this method. The rest runs after the form is closed, still
                ' using its fields.
                Me.Close()
                MsgBox("Opération terminée avec succès." & ControlChars.NewLine & "Veuillez consulter le journal d'import.")
                'Mettre à jour la déclaration correspondante
                DTS_DETAILS_DECLARATION = ConnexionBDD.DTS(My.Settings.lblPathMDB, Me.TABLE_DETAILS_DECLRATION, _
                                               "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                               "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, _
                                               "DECL_ID", "=", Me.DECLARATION_ID, _
                                               Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                                               Nothing, False, Nothing, Nothing, False)
                'Récupérer le datatable
                Me.DTT_DETAILS_DECLARATION = Me.DTS_DETAILS_DECLARATION.Tables(Me.TABLE_DETAILS_DECLRATION)
                ' Exactly one declaration row must match. None, or more than one, leaves every
                ' flag unchanged and only shows a message.
                If Me.DTT_DETAILS_DECLARATION.Rows.Count = 1 Then


                    'Récupération de l'enregistrement dans DTR_DETAILS_DECLARATION
                    Me.DTR_DETAILS_DECLARATION = Me.DTS_DETAILS_DECLARATION.Tables(Me.TABLE_DETAILS_DECLRATION).Rows(0)

                    ' Chooses which of the declaration's three imported flags to set. A year-kind
                    ' value other than these three sets none.
                    Select Case Me.BAL_N_OU_N_1

                        Case "N"
                            Me.DTR_DETAILS_DECLARATION("DECL_BALANCE_N_IMPORTEE") = True

                        Case "N_1"
                            Me.DTR_DETAILS_DECLARATION("DECL_BALANCE_N_1_IMPORTEE") = True

                        Case "N_2"
                            Me.DTR_DETAILS_DECLARATION("DECL_BALANCE_N_2_IMPORTEE") = True

                    End Select

                    ' A failed save is shown, and the declaration screen is refreshed anyway.
                    Try
                        'Sauvegarde de l'enregistrement modifié de DTR_DETAILS_DECLARATION dans le Dataset
                        'Suivie par la sauvegarde immédiate dans la seule table Access du Dataset
                        ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(Me.DTR_DETAILS_DECLARATION, Me.DTS_DETAILS_DECLARATION, Me.DTT_DETAILS_DECLARATION, _
                                                    My.Settings.lblPathMDB, Me.TABLE_DETAILS_DECLRATION)

                    Catch EX As Exception
                        MsgBox(EX.Message)

                    End Try
                    'C'est ici qu'on initie déjà les déclarations
                    frmTraitBalances.txtNumDéclar_TextChanged(Nothing, Nothing)
                Else
                    MsgBox("Cette déclaration : " & Me.DECLARATION_ID & " n'existe bizarrement pas dans la liste des déclarations déjà initiées, " & _
                           "ou elle existe en double.", MsgBoxStyle.OkOnly, "BrileVan")
                End If
            Else
                'Traitement de fin d'importation dans JI.txt
                ConnexionBDD.SW_ECRIRE_FIN_OPERATION_VIREMENT(PATH_ET_FICHIER, NOMBRE_ENREGISTREMENTS_A_IMPORTER, NOMBRE_ENREGISTREMENTS_IMPORTES, _
                                                              NOMBRE_ENREGISTREMENTS_ECHOUES, False)

                ' Logs the closing block with the success flag False. No declaration flag is
                ' touched on this path.
                Me.Close()
                MsgBox("Opération terminée. Des erreurs existent." & ControlChars.NewLine & "Veuillez consulter le journal d'import.")
            End If

        End With

    End Sub

    ''' <summary>
    ''' Same flow as the new method, with the journal written directly. It deletes the stored
    ''' balance before reading anything, then saves each row separately through
    ''' AJOUTER_ENREGISTREMENT_A_DATASET. A failing row therefore leaves the rows before it saved,
    ''' and the old balance is not restored.
    ''' </summary>
    Private Sub IMPORTER_BALANCES_ANCIENNE_METHODE()
        With dtgvImportFromExcel

            Dim NUM_COMPTE As String
            Dim LIBELLE_COMPTE As String
            Dim SOLDE_DEBIT As Double
            Dim SOLDE_CREDIT As Double
            Dim NOMBRE_ENREGISTREMENTS_A_IMPORTER As Integer
            Dim NOMBRE_ENREGISTREMENTS_IMPORTES As Integer
            Dim NOMBRE_ENREGISTREMENTS_ECHOUES As Integer

            Dim NOMBRE_DE_LIGNES_A_IMPORTER As Integer = .Rows.Count

            For Each dtg_ligne As DataGridViewRow In .Rows
                ' Any red row blocks, hidden rows included, since the loop covers all of Rows.
                Dim TRAITEMENT_EST_BLOQUE_PAR_ERREUR As Boolean = dtg_ligne.DefaultCellStyle.ForeColor = Color.Red
                If TRAITEMENT_EST_BLOQUE_PAR_ERREUR Then
                    MsgBox("Il existe encore des erreurs bloquantes, veuillez nettoyer les données à importer.")
                    Exit Sub
                End If
            Next dtg_ligne

            'Traitement de création de fichier JI.txt
            Dim PATH_ET_FICHIER As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Quanelor Consult\Quanelor Liasse\JI.txt"

            ' File.AppendText creates JI.txt when it does not exist, but not the folder that holds
            ' it.
            Dim SW_ECRIRE As StreamWriter = File.AppendText(PATH_ET_FICHIER)
            SW_ECRIRE.WriteLine("")
            SW_ECRIRE.WriteLine("____________________")
            ' Now.Date has a zero time, so its string shows only the date. The time comes from
            ' TimeOfDay, whose string includes fractions of a second when they are non-zero.
            SW_ECRIRE.WriteLine("DEBUT DE L'IMPORTATION  LE : " & Now.Date & " A " & Now.TimeOfDay.ToString)
            SW_ECRIRE.WriteLine("DOSSIER " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier)
            SW_ECRIRE.WriteLine("EXERCICE " & My.Settings.lblExercice_En_Cours & " - " & "DECLARATION " & Me.DECLARATION_ID _
                                & " - " & "BALANCE DE L'ANNEE : " & Me.BAL_N_OU_N_1)
            SW_ECRIRE.WriteLine("")
            SW_ECRIRE.Close()

            NOMBRE_ENREGISTREMENTS_A_IMPORTER = 0
            NOMBRE_ENREGISTREMENTS_IMPORTES = 0
            NOMBRE_ENREGISTREMENTS_ECHOUES = 0

            'Tout supprimer avant d'importer afin de les supprimer avant de vider, dans cette table vides.
            ConnexionBDD.SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, Me.TABLE_DETAILS_BALANCE, _
                                                            "BAL_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                                            "BAL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, _
                                                            "BAL_DECLAR_ID", "=", Me.DECLARATION_ID, _
                                                            "BAL_N_OU_N_1", "=", Me.BAL_N_OU_N_1, _
                                                            Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)

            ' Loaded after the delete, so the table starts empty and serves as the schema and
            ' target for the row-by-row adds below.
            Me.DTS_DETAILS_BALANCE = ConnexionBDD.DTS(My.Settings.lblPathMDB, Me.TABLE_DETAILS_BALANCE, _
                                           "BAL_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                           "BAL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, _
                                           "BAL_DECLAR_ID", "=", Me.DECLARATION_ID, _
                                           "BAL_N_OU_N_1", "=", Me.BAL_N_OU_N_1, _
                                           Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
            'Récupérer le datatable
            Me.DTT_DETAILS_BALANCE = Me.DTS_DETAILS_BALANCE.Tables(Me.TABLE_DETAILS_BALANCE)

            For I = 0 To (NOMBRE_DE_LIGNES_A_IMPORTER - 1)

                NOMBRE_ENREGISTREMENTS_A_IMPORTER = NOMBRE_ENREGISTREMENTS_A_IMPORTER + 1
                ProgressBar1.Value = CInt(((I + 1) / NOMBRE_DE_LIGNES_A_IMPORTER) * 100)
                Try
                    ProgressBar1.Refresh()
                Catch

                End Try

                NUM_COMPTE = .Rows(I).Cells("BAL_COMPTE_ID").Value
                LIBELLE_COMPTE = .Rows(I).Cells("BAL_COMPTE_LIBELLE").Value
                Try
                    SOLDE_DEBIT = .Rows(I).Cells("BAL_SOLDE_DEBIT").Value

                Catch
                    SOLDE_DEBIT = 0
                End Try

                Try
                    SOLDE_CREDIT = .Rows(I).Cells("BAL_SOLDE_CREDIT").Value

                Catch
                    SOLDE_CREDIT = 0
                End Try

                If Not (SOLDE_DEBIT = 0 And SOLDE_CREDIT = 0) Then

                    ' Ajoute une ligne au datatable des balances
                    Me.DTR_DETAILS_BALANCE = Me.DTS_DETAILS_BALANCE.Tables(Me.TABLE_DETAILS_BALANCE).NewRow

                    Me.DTR_DETAILS_BALANCE("BAL_DOSSIER") = My.Settings.lblCodeDossier
                    Me.DTR_DETAILS_BALANCE("BAL_EXERCICE") = My.Settings.lblExercice_En_Cours
                    Me.DTR_DETAILS_BALANCE("BAL_DECLAR_ID") = Me.DECLARATION_ID
                    Me.DTR_DETAILS_BALANCE("BAL_N_OU_N_1") = Me.BAL_N_OU_N_1
                    Me.DTR_DETAILS_BALANCE("BAL_COMPTE_ID") = NUM_COMPTE
                    Me.DTR_DETAILS_BALANCE("BAL_COMPTE_LIBELLE") = LIBELLE_COMPTE
                    Me.DTR_DETAILS_BALANCE("BAL_SOLDE_DEBIT") = SOLDE_DEBIT
                    Me.DTR_DETAILS_BALANCE("BAL_SOLDE_CREDIT") = SOLDE_CREDIT

                    Try
                        'Sauvegarde de ce nouvel enregistrement de DTR_DETAILS_BALANCE à Dataset
                        'Suivie par la sauvegarde immédiate dans la seule table Access du Dataset
                        ConnexionBDD.AJOUTER_ENREGISTREMENT_A_DATASET(Me.DTR_DETAILS_BALANCE, Me.DTS_DETAILS_BALANCE, Me.DTT_DETAILS_BALANCE, _
                                                    My.Settings.lblPathMDB, Me.TABLE_DETAILS_BALANCE)
                        ' Counted only after the save call returns, so a row counts as imported
                        ' only once that call has completed.
                        NOMBRE_ENREGISTREMENTS_IMPORTES = NOMBRE_ENREGISTREMENTS_IMPORTES + 1

                    Catch EX As Exception
                        NOMBRE_ENREGISTREMENTS_ECHOUES = NOMBRE_ENREGISTREMENTS_ECHOUES + 1
                        MsgBox(EX.Message)
                        PATH_ET_FICHIER = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Quanelor Consult\Quanelor Liasse\JI.txt"

                        SW_ECRIRE = File.AppendText(PATH_ET_FICHIER)
                        SW_ECRIRE.WriteLine("")
                        ' Right("000" & n, 3) pads the number to three digits: 7 gives "007" and
                        ' 12 gives "012". Above 999 it keeps only the last three digits, so 1234
                        ' gives "234".
                        SW_ECRIRE.WriteLine(Strings.Right("000" & NOMBRE_ENREGISTREMENTS_ECHOUES, 3) & " - " & _
                                            "ERREUR SUR COMPTE NUM : " & NUM_COMPTE & " Echec d'ajout de la ligne à la Base.")
                        SW_ECRIRE.Close()
                    End Try

                End If

            Next I

            ' Same success and failure handling as the new method: the declaration is flagged only
            ' when no row failed.
            If NOMBRE_ENREGISTREMENTS_ECHOUES = 0 Then

                PATH_ET_FICHIER = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Quanelor Consult\Quanelor Liasse\JI.txt"

                SW_ECRIRE = File.AppendText(PATH_ET_FICHIER)
                SW_ECRIRE.WriteLine("")
                SW_ECRIRE.WriteLine("IMPORTATION TERMINEE AVEC SUCCES LE : " & Now.Date & " A " & Now.TimeOfDay().ToString)
                SW_ECRIRE.WriteLine("NBRE D'ENREGISTREMENTS A IMPORTER : " & Strings.Right("000" & NOMBRE_ENREGISTREMENTS_A_IMPORTER, 3))
                SW_ECRIRE.WriteLine("NBRE D'ENREGISTREMENTS IMPORTES AVEC SUCCES : " & Strings.Right("000" & NOMBRE_ENREGISTREMENTS_IMPORTES, 3))
                SW_ECRIRE.WriteLine("NBRE D'ENREGISTREMENTS ECHOUES : " & Strings.Right("000" & NOMBRE_ENREGISTREMENTS_ECHOUES, 3))
                SW_ECRIRE.WriteLine("____________________")
                SW_ECRIRE.Close()

                Me.Close()
                MsgBox("Opération terminée avec succès." & ControlChars.NewLine & "Veuillez consulter le journal d'import.")
                'Mettre à jour la déclaration correspondante
                Me.DTS_DETAILS_DECLARATION = ConnexionBDD.DTS(My.Settings.lblPathMDB, Me.TABLE_DETAILS_DECLRATION, _
                                               "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                               "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, _
                                               "DECL_ID", "=", Me.DECLARATION_ID, _
                                               Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                                               Nothing, False, Nothing, Nothing, False)
                'Récupérer le datatable
                Me.DTT_DETAILS_DECLARATION = Me.DTS_DETAILS_DECLARATION.Tables(Me.TABLE_DETAILS_DECLRATION)
                If Me.DTT_DETAILS_DECLARATION.Rows.Count = 1 Then


                    'Récupération de l'enregistrement dans DTR_DETAILS_DECLARATION
                    Me.DTR_DETAILS_DECLARATION = Me.DTS_DETAILS_DECLARATION.Tables(Me.TABLE_DETAILS_DECLRATION).Rows(0)

                    Select Case Me.BAL_N_OU_N_1

                        Case "N"
                            Me.DTR_DETAILS_DECLARATION("DECL_BALANCE_N_IMPORTEE") = True

                        Case "N_1"
                            Me.DTR_DETAILS_DECLARATION("DECL_BALANCE_N_1_IMPORTEE") = True

                        Case "N_2"
                            Me.DTR_DETAILS_DECLARATION("DECL_BALANCE_N_2_IMPORTEE") = True

                    End Select

                    Try
                        'Sauvegarde de l'enregistrement modifié de DTR_DETAILS_DECLARATION dans le Dataset
                        'Suivie par la sauvegarde immédiate dans la seule table Access du Dataset
                        ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(Me.DTR_DETAILS_DECLARATION, Me.DTS_DETAILS_DECLARATION, Me.DTT_DETAILS_DECLARATION, _
                                                    My.Settings.lblPathMDB, Me.TABLE_DETAILS_DECLRATION)

                    Catch EX As Exception
                        MsgBox(EX.Message)

                    End Try
                    'C'est ici qu'on initie déjà les déclarations
                    frmTraitBalances.txtNumDéclar_TextChanged(Nothing, Nothing)
                Else
                    MsgBox("Cette déclaration : " & Me.DECLARATION_ID & " n'existe bizarrement pas dans la liste des déclarations déjà initiées, " & _
                           "ou elle existe en double.", MsgBoxStyle.OkOnly, "BrileVan")
                End If
            Else

                PATH_ET_FICHIER = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Quanelor Consult\Quanelor Liasse\JI.txt"

                SW_ECRIRE = File.AppendText(PATH_ET_FICHIER)

                SW_ECRIRE.WriteLine("")
                SW_ECRIRE.WriteLine("IMPORTATION TERMINEE LE : " & Now.Date & " A " & Now.TimeOfDay.ToString & _
                                    " - DES ERREURS EXISTENT")
                SW_ECRIRE.WriteLine("NBRE D'ENREGISTREMENTS A IMPORTER : " & Strings.Right("000" & NOMBRE_ENREGISTREMENTS_A_IMPORTER, 3))
                SW_ECRIRE.WriteLine("NBRE D'ENREGISTREMENTS IMPORTES AVEC SUCCES : " & Strings.Right("000" & NOMBRE_ENREGISTREMENTS_IMPORTES, 3))
                SW_ECRIRE.WriteLine("NBRE D'ENREGISTREMENTS ECHOUES : " & Strings.Right("000" & NOMBRE_ENREGISTREMENTS_ECHOUES, 3))
                SW_ECRIRE.WriteLine("____________________")
                SW_ECRIRE.Close()
                Me.Close()
                MsgBox("Opération terminée. Des erreurs existent." & ControlChars.NewLine & "Veuillez consulter le journal d'import.")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs the import that replaces the stored balance in one insert and restores it if that
    ''' insert fails.
    ''' </summary>
    Private Sub btnImporterDonnées_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImporterDonnées.Click

        IMPORTER_BALANCES_NOUVELLE_METHODE()

    End Sub

    Private Sub PROCEDURE_POUR_RASSEMBLER_DES_COMPTES()

    End Sub

    ''' <summary>
    ''' The mapping handlers all work the same way: GESTION_COLONNES styles the column under the
    ''' pointer, and setting its Name is what the audit and the import read. The header text is only
    ''' for display.
    ''' </summary>
    Private Sub CntxtCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtNumCompte.Click
        Try
            Dim COL As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(COL), True, "Num. Compte", 110, False, 2)
            dtgvImportFromExcel.Columns(COL).Name = "BAL_COMPTE_ID"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub CntxtLibellé_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtIntitule.Click
        Try
            Dim COL As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(COL), True, "Intitulé", 300, False, 2)
            dtgvImportFromExcel.Columns(COL).Name = "BAL_COMPTE_LIBELLE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub CntxtBrutN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtSoldeDebit.Click
        Try
            Dim COL As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(COL), True, "Soldes Débiteurs", 140, False, 3)
            ' This format applies only to cells holding numbers. Cells holding pasted text are
            ' displayed as they are.
            dtgvImportFromExcel.Columns(COL).DefaultCellStyle.Format = "# ##0"
            dtgvImportFromExcel.Columns(COL).Name = "BAL_SOLDE_DEBIT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub CntxtAmortProv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtSoldeCredit.Click

        Try
            Dim COL As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(COL), True, "Soldes Créditeurs", 110, False, 3)
            dtgvImportFromExcel.Columns(COL).DefaultCellStyle.Format = "# ##0"
            dtgvImportFromExcel.Columns(COL).Name = "BAL_SOLDE_CREDIT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the balance template through the shell, so it opens in whatever program the system
    ''' associates with .xlt files. A missing file is reported by the message box.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click

        Try
            Dim oInfo As New ProcessStartInfo

            ''WindowStyle Property
            oInfo.WindowStyle = ProcessWindowStyle.Hidden
            oInfo.FileName = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Quanelor Consult\Quanelor Liasse\Templates\Modèle Balance.xlt"
            oInfo.UseShellExecute = True
            Process.Start(oInfo)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Checked maps columns 0 to 3, in the template's order, to the four required Names. Each
    ''' column has its own Try, so a grid with fewer columns reports the missing ones and keeps the
    ''' rest. Unchecked resets every column to a blank header and NON_AFFECTEE, which makes the next
    ''' audit reject the data.
    ''' </summary>
    Private Sub chkModèleQuanelor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkModèleQuanelor.CheckedChanged
        Dim COL As Integer

        If chkModèleQuanelor.Checked Then

            Try
                COL = 0
                GESTION_COLONNES(dtgvImportFromExcel.Columns(COL), True, "Num. Compte", 110, False, 2)
                dtgvImportFromExcel.Columns(COL).Name = "BAL_COMPTE_ID"
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            Try
                COL = 1
                GESTION_COLONNES(dtgvImportFromExcel.Columns(COL), True, "Intitulé", 300, False, 2)
                dtgvImportFromExcel.Columns(COL).Name = "BAL_COMPTE_LIBELLE"
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            Try
                COL = 2
                GESTION_COLONNES(dtgvImportFromExcel.Columns(COL), True, "Soldes Débiteurs", 140, False, 3)
                dtgvImportFromExcel.Columns(COL).DefaultCellStyle.Format = "# ##0"
                dtgvImportFromExcel.Columns(COL).Name = "BAL_SOLDE_DEBIT"
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            Try
                COL = 3
                GESTION_COLONNES(dtgvImportFromExcel.Columns(COL), True, "Soldes Créditeurs", 110, False, 3)
                dtgvImportFromExcel.Columns(COL).DefaultCellStyle.Format = "# ##0"
                dtgvImportFromExcel.Columns(COL).Name = "BAL_SOLDE_CREDIT"
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        Else

            Dim COL_2 As Integer
            Try
                For COL_2 = 0 To dtgvImportFromExcel.ColumnCount - 1

                    GESTION_COLONNES(dtgvImportFromExcel.Columns(COL_2), True, "", 110, False, 1)
                    dtgvImportFromExcel.Columns(COL_2).Name = "NON_AFFECTEE"

                Next COL_2
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
        End If
    End Sub

    Private Sub CopierLaSélectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopierLaSélectionToolStripMenuItem.Click

        ' The same copy that COPYY performs, reached from the context menu.
        COPYY()

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        ' The theme is set before Show so the help form opens on the import topic.
        frmVideoHelp.THEME = "IMPORTER"
        frmVideoHelp.Show()

    End Sub

    ''' <summary>
    ''' Takes only the first character, so any text starting with 1 to 7 passes: "512000" gives "5"
    ''' and passes. An empty or Nothing value gives "" and fails, as does any value starting with 0,
    ''' 8, 9, a space or a letter.
    ''' </summary>
    Private Function NUM_COMPTE_VALIDE(ByVal NUM_COMPTE As String) As Boolean

        Dim PREMIER_CHIFFRE As String = Strings.Left(NUM_COMPTE, 1)


        Select Case PREMIER_CHIFFRE

            Case "1", "2", "3", "4", "5", "6", "7"

                Return True

            Case Else
                Return False

        End Select

    End Function

    ''' <summary>
    ''' Marks the column as ignored. The Name NON_AFFECTEE matches none of the four required names,
    ''' so the audit and the import skip it.
    ''' </summary>
    Private Sub NePasAffecterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NePasAffecterToolStripMenuItem.Click

        Try
            Dim COL As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(COL), True, "Non affectée", 110, False, 3)
            dtgvImportFromExcel.Columns(COL).Name = "NON_AFFECTEE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
