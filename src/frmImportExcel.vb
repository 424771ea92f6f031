''' <summary>
''' Imports rows pasted from a spreadsheet into the stored detail table of one liasse, scoped by
''' LIASSE, DECLARATION_ID and the dossier and exercice in My.Settings; LIASSE is read in Load, so
''' it must be set before the form is shown. The user pastes into the grid, names columns through
''' the context menu or the template checkbox, then audits. The audit colors each visible row red,
''' green or blue, writes its reason into a trailing Commentaire column and enables the import
''' button, which paste and clear disable again. The import button resets the liasse from the
''' catalogue, writes the grid amounts onto the seeded rows, logs the run to a journal file, closes
''' the form and refreshes frmLiasse.
''' </summary>
Public Class frmImportExcel
    ''' <summary>
    ''' Liasse code that selects the context menu items, the audit rules, the template file and the
    ''' database filters; the code compares it with F6001, F6002, F6003, F6004-AUT, F6004-REF and
    ''' F6005, and F6001 is the only one with Brut and Amort columns.
    ''' </summary>
    Public LIASSE As String
    ''' <summary>
    ''' Dataset and table filled by DTS for a single code in the line-by-line import and the F6005
    ''' step; each lookup replaces them, so they only hold the last code fetched.
    ''' </summary>
    Public DTS_DETAILS As DataSet
    Public DTT_DETAILS As DataTable
    ''' <summary>
    ''' Used both as the stored table name passed to the data helpers and as the name of the table
    ''' read back from the dataset that DTS returns.
    ''' </summary>
    Public Const TABLE_DETAILS As String = "_004_DETAILS_LIASSES"
    ''' <summary>
    ''' Fourth key, with LIASSE and the dossier and exercice from My.Settings, that scopes every
    ''' read, delete and write on the detail table in this form.
    ''' </summary>
    Public DECLARATION_ID As String
    ''' <summary>
    ''' Scratch row shared by the seeding, the 4_9 import, the line-by-line import and the F6005
    ''' step; each of them points it at the row it is filling, so after a call it holds whatever
    ''' that call touched last.
    ''' </summary>
    Public DTR_DETAILS As DataRow

    ''' <summary>
    ''' Public; inside this form the "copy selection" menu item calls it.
    ''' </summary>
    Public Sub COPYY()
        ' The grid builds the clipboard data from its selected cells according to its
        ' ClipboardCopyMode, so the copy can be pasted back into a spreadsheet.
        Dim dataObj As DataObject = dtgvImportFromExcel.GetClipboardContent()
        Clipboard.SetDataObject(dataObj)
    End Sub

    Private Sub frmImportExcel_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Records this form on the main form each time it comes to the front, so the main form's
        ' ACTIVE_FORM names the MDI child activated last.
        frmPrincipal.ACTIVE_FORM = Me
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    ''' <summary>
    ''' Prepares the grid and buttons for the chosen liasse. Import starts disabled and is only
    ''' enabled by an audit that has run through the grid.
    ''' </summary>
    Private Sub frmImportExcel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.MdiParent = frmPrincipal
            Me.Top = 0
            btnImporterDonnées.Enabled = False
            Select Case LIASSE
                Case "F6001"
                    ' Both branches attach the same context menu; they differ only in showing the
                    ' Brut (N) and Amort. (N) items, which only F6001 can map.
                    dtgvImportFromExcel.ContextMenuStrip = CntxtMnuGrilleImport
                    CntxtBrutN.Visible = True
                    CntxtAmortProv.Visible = True

                Case Else
                    dtgvImportFromExcel.ContextMenuStrip = CntxtMnuGrilleImport
                    CntxtBrutN.Visible = False
                    CntxtAmortProv.Visible = False
            End Select
            ' Header sizing, multi-select and editing are set after the shared styling call, so
            ' the values below are the ones that hold for this grid.
            MISE_EN_FORME_GRILLEE(dtgvImportFromExcel)
            dtgvImportFromExcel.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            dtgvImportFromExcel.ColumnHeadersHeight = 50
            ' Multi-select feeds the bulk delete and the copy; ReadOnly False lets the user fix a
            ' flagged cell in place and audit again.
            dtgvImportFromExcel.MultiSelect = True
            dtgvImportFromExcel.ReadOnly = False
            MSF_BUTT_DEFAULT(btnAnnuler)
            MSF_BUTT_DEFAULT(btnAuditerLIgnes)
            MSF_BUTT_DEFAULT(btnColler)
            MSF_BUTT_DEFAULT(btnImporterDonnées)
            ' Load is raised once per form instance, so each of the four buttons receives exactly
            ' one MouseMove and one MouseLeave handler.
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
    ''' Context-menu paste. Unlike the Paste button it leaves the template checkbox alone, so no
    ''' column mapping by position is applied here. Import is disabled because the grid no longer
    ''' matches the last audit, and the cancel button is switched to clear mode.
    ''' </summary>
    Private Sub CntxtMnuColler_Click(sender As Object, e As EventArgs) Handles CntxtMnuColler.Click
        Try
            PasteClipboardToDataGridView(dtgvImportFromExcel)
            btnImporterDonnées.Enabled = False
            btnAnnuler.Text = "&Annuler"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Last grid cell the pointer entered; the column-mapping menu handlers read its ColumnIndex to
    ''' know which column to rename. It is Nothing until the pointer first enters a cell, and a
    ''' header cell of the row headers gives ColumnIndex -1; both make those handlers fail into
    ''' their message box.
    ''' </summary>
    Dim mouseLocation As DataGridViewCellEventArgs
    Private Sub dtgvImportFromExcel_CellMouseEnter(sender As Object, location As DataGridViewCellEventArgs) Handles dtgvImportFromExcel.CellMouseEnter
        mouseLocation = location
    End Sub

    ''' <summary>
    ''' Removing all rows and then all columns empties the grid, so any audit colors and the
    ''' Commentaire column go with it; import stays disabled until a new paste is audited.
    ''' </summary>
    Private Sub CntxtMnuVider_Click(sender As Object, e As EventArgs) Handles CntxtMnuVider.Click
        Try
            dtgvImportFromExcel.RowCount = 0
            dtgvImportFromExcel.ColumnCount = 0
            btnImporterDonnées.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Paste button: after pasting it checks the template box, whose CheckedChanged handler names
    ''' the columns by position. CheckedChanged is raised only when the value changes, so a paste
    ''' while the box is already checked does not rerun that mapping.
    ''' </summary>
    Private Sub btnColler_Click(sender As Object, e As EventArgs) Handles btnColler.Click
        Try
            PasteClipboardToDataGridView(dtgvImportFromExcel)
            btnImporterDonnées.Enabled = False
            chkModèleQuanelor.Checked = True
            btnAnnuler.Text = "&Annuler"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The button's text is its state: "&amp;Annuler" clears the grid and turns the button into
    ''' "&amp;Quitter", and "&amp;Quitter" closes the form. Both paste handlers set "&amp;Annuler";
    ''' any other text makes the click do nothing.
    ''' </summary>
    Private Sub btnAnnuler_Click_1(sender As Object, e As EventArgs) Handles btnAnnuler.Click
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

    ''' <summary>
    ''' Deletes whole selected rows after a Yes/No confirmation. Cells selected without their row
    ''' are not in SelectedRows, so a cell-only selection gives a count of zero and nothing happens.
    ''' </summary>
    Private Sub CntxtSupprimerSélection_Click(sender As Object, e As EventArgs) Handles CntxtSupprimerSélection.Click
        Try
            If dtgvImportFromExcel.SelectedRows.Count > 0 Then
                Dim reponse As Integer = MsgBox("Vous êtes sur le point de supprimer toute la sélection. Voulez-vous continuer?", MsgBoxStyle.YesNo)
                If reponse = vbYes Then
                    ' The loop walks from the last entry of SelectedRows down to the first because
                    ' each removal shrinks that collection; removing entry i leaves entries 0 to
                    ' i-1 where they were.
                    For i = dtgvImportFromExcel.SelectedRows.Count - 1 To 0 Step -1
                        ' Hidden rows are kept, so rows filtered out by the option buttons survive
                        ' even when Select All has marked them.
                        If dtgvImportFromExcel.SelectedRows(i).Visible Then
                            dtgvImportFromExcel.Rows.RemoveAt(dtgvImportFromExcel.SelectedRows(i).Index)
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Audits the grid against the chosen liasse in two passes: the required columns must exist by
    ''' Name, then each visible row is checked. A row gets one color and at most one message in the
    ''' last column. Import is enabled at the end whatever the colors are; the import procedures run
    ''' their own blocking-error check before changing anything.
    ''' </summary>
    Private Sub btnAuditerLIgnes_Click(sender As Object, e As EventArgs) Handles btnAuditerLIgnes.Click
        Try
            Select Case LIASSE
                Case "F6001"
                    ' *** Vérifier si la liasse que l'on veut importer contient les champs obligatoires ***
                    ' *** EN CAS D'ABSENCE D'UN SEUL DES CHAMPS OBLIGATOIRES, ON PREVIENT L'UTILISATEUR ET ON DEGAGE ***
                    Dim Code_Existe As Boolean = False
                    Dim Brut_Existe As Boolean = False
                    Dim Prov_Exite As Boolean = False
                    Dim Net_N_Existe As Boolean = False
                    Dim Net_N_Moins_1_Existe As Boolean = False
                    ' Presence is decided by column Name as set by the mapping handlers, not by
                    ' header text; a column left with its pasted name or renamed NON_AFFECTEE
                    ' counts as absent.
                    For Each colonne As DataGridViewColumn In dtgvImportFromExcel.Columns
                        Select Case colonne.Name
                            Case "DET_CODE_ENREGISTREMENT"
                                Code_Existe = True
                            Case "DET_BRUT_N"
                                Brut_Existe = True
                            Case "DET_AMORT_N"
                                Prov_Exite = True
                            Case "DET_NET_N"
                                Net_N_Existe = True
                            Case "DET_NET_N_1"
                                Net_N_Moins_1_Existe = True
                        End Select
                    Next
                    ' One missing column is enough to list the required columns and leave; the
                    ' grid, the colors and the import button stay as they were.
                    If Code_Existe = False Or Brut_Existe = False Or Prov_Exite = False Or Net_N_Existe = False Or Net_N_Moins_1_Existe = False Then
                        MsgBox("Les colonnes ci-dessous doivent obligatoirement exister dans les données à importer :" + _
                               vbCrLf + vbCrLf + _
                               "- Code Enregistrement" + vbCrLf + _
                               "- Brut (N)" + vbCrLf + _
                               "- Amort. / Prov. (N)" + vbCrLf + _
                               "- Net (N)" + vbCrLf + _
                               "- Net (N-1)")
                        Exit Sub
                    Else
                        ' The five required columns guarantee that ColumnCount - 1 is a valid
                        ' index here. The Commentaire column is added only when the last header is
                        ' not already Commentaire, so a second audit reuses the same column
                        ' instead of adding another.
                        Dim Str_Col_Fin_Grille As String = dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).HeaderText
                        If Not Str_Col_Fin_Grille = "Commentaire" Then
                            dtgvImportFromExcel.Columns.Add("COMMENTAIRE", "Commentaire")
                            ' Sizing the comment column to its displayed cells keeps the longest
                            ' visible message readable.
                            dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                        End If
                    End If
                    ' Rows.Count includes hidden rows, so the progress bar counts them too
                    ' although only visible rows are checked.
                    For I = 0 To dtgvImportFromExcel.Rows.Count - 1
                        ' The division is in floating point and the result is rounded when stored
                        ' into the integer Value: with 3 rows the bar reads 33, 67, then 100.
                        ProgressBar1.Value = ((I + 1) / dtgvImportFromExcel.Rows.Count) * 100
                        Try
                            ' Refresh repaints the bar while the loop holds the UI thread; any
                            ' exception from it is swallowed so drawing cannot end the audit.
                            ProgressBar1.Refresh()
                        Catch
                        End Try
                        ' Rows hidden by a filter option are skipped and keep the color and
                        ' message from the previous audit.
                        If dtgvImportFromExcel.Rows(I).Visible = True Then
                            ' Both flags are reset for each row; when coloring, a blocking error
                            ' wins over a non-blocking one.
                            Dim ERREUR_BLOQUANTE As Boolean = False
                            Dim ERREUR_NON_BLOQUANTE As Boolean = False
                            ' Columns are checked left to right and Exit For leaves at the first
                            ' failure, so a row carries only the message of its leftmost failing
                            ' mapped column. Example: an empty label in column 1 and text in Net
                            ' (N) in column 4 give a red row with only the label message.
                            For J = 0 To dtgvImportFromExcel.Columns.Count - 1
                                Select Case dtgvImportFromExcel.Columns(J).Name
                                    Case "DET_CODE_ENREGISTREMENT"
                                        ' Only the first five characters are compared: any code
                                        ' starting with F6001 passes, while a shorter code or one
                                        ' with another prefix blocks the row.
                                        If Not Strings.Left(CStr(dtgvImportFromExcel.Item(J, I).Value), 5) = "F6001" Then
                                            ERREUR_BLOQUANTE = True
                                            ' The message goes into the last column, which the
                                            ' step above made sure is Commentaire.
                                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Code Enregistrement' doit commencer par F6001"
                                            Exit For
                                        End If
                                    Case "DET_LIBELLE_ENREGISTREMENT"
                                        ' For F6001 an empty label blocks the row; the other
                                        ' liasses only flag it green.
                                        If dtgvImportFromExcel.Item(J, I).Value = "" Then
                                            ERREUR_BLOQUANTE = True
                                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Libellé ENregistrement' ne doit pas être vide."
                                            Exit For
                                        End If
                                    Case "DET_BRUT_N"
                                        ' CType to String turns an empty cell into Nothing, which
                                        ' TryParse rejects, so a blank amount is flagged green.
                                        ' TryParse follows the current culture's decimal and group
                                        ' separators. The parsed value is thrown away: the import
                                        ' converts the cell again and uses 0 when that fails.
                                        Dim s As String = CType(dtgvImportFromExcel.Item(J, I).Value, String)
                                        Dim dou As Double = 0
                                        If Not Double.TryParse(s, dou) Then
                                            ERREUR_NON_BLOQUANTE = True
                                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Brut (N)' doit être de type double. Sera remplacé par '0.000'"
                                            Exit For
                                        End If
                                    Case "DET_AMORT_N"
                                        ' Same numeric test for Amort/Prov (N), then Net (N) and
                                        ' Net (N-1) below; the first failing amount ends the row's
                                        ' checks.
                                        Dim s As String = CType(dtgvImportFromExcel.Item(J, I).Value, String)
                                        Dim dou As Double = 0
                                        If Not Double.TryParse(s, dou) Then
                                            ERREUR_NON_BLOQUANTE = True
                                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Amort./Prov (N)' doit être de type double. Sera remplacé par '0.000'"
                                            Exit For
                                        End If
                                    Case "DET_NET_N"
                                        Dim s As String = CType(dtgvImportFromExcel.Item(J, I).Value, String)
                                        Dim dou As Double = 0
                                        If Not Double.TryParse(s, dou) Then
                                            ERREUR_NON_BLOQUANTE = True
                                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Net (N)' doit être de type double. Sera remplacé par '0.000'"
                                            Exit For
                                        End If
                                    Case "DET_NET_N_1"
                                        Dim s As String = CType(dtgvImportFromExcel.Item(J, I).Value, String)
                                        Dim dou As Double = 0
                                        If Not Double.TryParse(s, dou) Then
                                            ERREUR_NON_BLOQUANTE = True
                                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Net (N-1)' doit être de type double. Sera remplacé par '0.000'"
                                            Exit For
                                        End If
                                End Select
                            Next
                            ' These three colors are the audit's only record of a row's status;
                            ' the filter option handlers read them back to show or hide rows.
                            If ERREUR_BLOQUANTE Then
                                dtgvImportFromExcel.Rows(I).DefaultCellStyle.ForeColor = Color.Red
                            ElseIf ERREUR_NON_BLOQUANTE Then
                                dtgvImportFromExcel.Rows(I).DefaultCellStyle.ForeColor = Color.Green
                            Else
                                dtgvImportFromExcel.Rows(I).DefaultCellStyle.ForeColor = Color.Blue
                                ' A clean row has its old message cleared, so a corrected row
                                ' audited again loses its former reason.
                                dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = ""
                            End If
                        End If
                    Next
                    btnImporterDonnées.Enabled = True
                ' Every other liasse: only the code, Net (N) and Net (N-1) columns are required,
                ' and the expected code prefix depends on LIASSE.
                Case Else
                    ' *** Vérifier si la liasse que l'on veut importer contient les champs obligatoires ***
                    ' *** EN CAS D'ABSENCE D'UN SEUL DES CHAMPS OBLIGATOIRES, ON PREVIENT L'UTILISATEUR ET ON DEGAGE ***
                    Dim Code_Existe As Boolean = False
                    Dim Net_N_Existe As Boolean = False
                    Dim Net_N_Moins_1_Existe As Boolean = False
                    For Each colonne As DataGridViewColumn In dtgvImportFromExcel.Columns
                        Select Case colonne.Name
                            Case "DET_CODE_ENREGISTREMENT"
                                Code_Existe = True
                            Case "DET_NET_N"
                                Net_N_Existe = True
                            Case "DET_NET_N_1"
                                Net_N_Moins_1_Existe = True
                        End Select
                    Next
                    If Code_Existe = False Or Net_N_Existe = False Or Net_N_Moins_1_Existe = False Then
                        MsgBox("Les colonnes ci-dessous doivent obligatoirement exister dans les données à importer :" + _
                               vbCrLf + vbCrLf + _
                               "- Code Enregistrement" + vbCrLf + _
                               "- Net (N)" + vbCrLf + _
                               "- Net (N-1)")
                        Exit Sub
                    Else
                        Dim Str_Col_Fin_Grille As String = dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).HeaderText
                        If Not Str_Col_Fin_Grille = "Commentaire" Then
                            dtgvImportFromExcel.Columns.Add("COMMENTAIRE", "Commentaire")
                            dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                        End If
                    End If
                    For I = 0 To dtgvImportFromExcel.Rows.Count - 1
                        ProgressBar1.Value = ((I + 1) / dtgvImportFromExcel.Rows.Count) * 100
                        Try
                            ProgressBar1.Refresh()
                        Catch
                        End Try
                        If dtgvImportFromExcel.Rows(I).Visible = True Then
                            Dim ERREUR_BLOQUANTE As Boolean = False
                            Dim ERREUR_NON_BLOQUANTE As Boolean = False
                            For J = 0 To dtgvImportFromExcel.Columns.Count - 1
                                Select Case dtgvImportFromExcel.Columns(J).Name
                                    Case "DET_CODE_ENREGISTREMENT"
                                        ' A LIASSE outside the five codes listed here matches no
                                        ' case, so its codes are never rejected by prefix.
                                        Select Case LIASSE
                                            Case "F6002"
                                                If Not Strings.Left(CStr(dtgvImportFromExcel.Item(J, I).Value), 5) = "F6002" Then
                                                    ERREUR_BLOQUANTE = True
                                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Code Enregistrement' doit commencer par F6002"
                                                    Exit For
                                                End If
                                            Case "F6003"
                                                If Not Strings.Left(CStr(dtgvImportFromExcel.Item(J, I).Value), 5) = "F6003" Then
                                                    ERREUR_BLOQUANTE = True
                                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Code Enregistrement' doit commencer par F6003"
                                                    Exit For
                                                End If
                                            Case "F6004-AUT"
                                                ' Both F6004 variants expect the same prefix, F6004,
                                                ' in the record code.
                                                If Not Strings.Left(CStr(dtgvImportFromExcel.Item(J, I).Value), 5) = "F6004" Then
                                                    ERREUR_BLOQUANTE = True
                                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Code Enregistrement' doit commencer par F6004"
                                                    Exit For
                                                End If
                                            Case "F6004-REF"
                                                If Not Strings.Left(CStr(dtgvImportFromExcel.Item(J, I).Value), 5) = "F6004" Then
                                                    ERREUR_BLOQUANTE = True
                                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Code Enregistrement' doit commencer par F6004"
                                                    Exit For
                                                End If
                                            Case "F6005"
                                                If Not Strings.Left(CStr(dtgvImportFromExcel.Item(J, I).Value), 5) = "F6005" Then
                                                    ERREUR_BLOQUANTE = True
                                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Code Enregistrement' doit commencer par F6005"
                                                    Exit For
                                                End If
                                        End Select
                                    Case "DET_LIBELLE_ENREGISTREMENT"
                                        ' Unlike F6001, an empty label here is only non-blocking,
                                        ' so the row stays importable.
                                        If dtgvImportFromExcel.Item(J, I).Value = "" Then
                                            ERREUR_NON_BLOQUANTE = True
                                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Libellé Enregistrement' ne doit pas être vide."
                                            Exit For
                                        End If
                                    Case "DET_NET_N"
                                        Dim s As String = CType(dtgvImportFromExcel.Item(J, I).Value, String)
                                        Dim dou As Double = 0
                                        ' Three F6005 codes are exempt from the numeric test;
                                        ' IMPORTER_SI_F6005 writes zeros for exactly these codes.
                                        ' And evaluates every operand, and the lookup of the code
                                        ' cell by name works because that column is among the
                                        ' required ones checked above.
                                        If Not Double.TryParse(s, dou) And dtgvImportFromExcel.Rows(I).Cells("DET_CODE_ENREGISTREMENT").Value <> "F60050000" And dtgvImportFromExcel.Rows(I).Cells("DET_CODE_ENREGISTREMENT").Value <> "F60050001" And dtgvImportFromExcel.Rows(I).Cells("DET_CODE_ENREGISTREMENT").Value <> "F60050055" Then
                                            ERREUR_NON_BLOQUANTE = True
                                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Net (N)' doit être de type double. Sera remplacé par '0.000'"
                                            Exit For
                                        End If
                                    Case "DET_NET_N_1"
                                        Dim s As String = CType(dtgvImportFromExcel.Item(J, I).Value, String)
                                        Dim dou As Double = 0
                                        If Not Double.TryParse(s, dou) And dtgvImportFromExcel.Rows(I).Cells("DET_CODE_ENREGISTREMENT").Value <> "F60050000" And dtgvImportFromExcel.Rows(I).Cells("DET_CODE_ENREGISTREMENT").Value <> "F60050001" And dtgvImportFromExcel.Rows(I).Cells("DET_CODE_ENREGISTREMENT").Value <> "F60050055" Then
                                            ERREUR_NON_BLOQUANTE = True
                                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = "Le champs 'Net (N-1)' doit être de type double. Sera remplacé par '0.000'"
                                            Exit For
                                        End If
                                End Select
                            Next
                            If ERREUR_BLOQUANTE Then
                                dtgvImportFromExcel.Rows(I).DefaultCellStyle.ForeColor = Color.Red
                            ElseIf ERREUR_NON_BLOQUANTE Then
                                dtgvImportFromExcel.Rows(I).DefaultCellStyle.ForeColor = Color.Green
                            Else
                                dtgvImportFromExcel.Rows(I).DefaultCellStyle.ForeColor = Color.Blue
                                dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, I).Value = ""
                            End If
                        End If
                    Next
                    btnImporterDonnées.Enabled = True
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each option handler acts only when its button becomes checked; the CheckedChanged raised by
    ''' the button being unchecked is ignored. This one shows every row again.
    ''' </summary>
    Private Sub optToutes_CheckedChanged(sender As Object, e As EventArgs) Handles optToutes.CheckedChanged
        Try
            If optToutes.Checked Then
                For Each oRow As DataGridViewRow In dtgvImportFromExcel.Rows
                    oRow.Visible = True
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows only red rows. A row never audited has no ForeColor set, so this filter and the other
    ''' two color filters hide it; only the show-all option brings it back.
    ''' </summary>
    Private Sub optErreursBloquantes_CheckedChanged(sender As Object, e As EventArgs) Handles optErreursBloquantes.CheckedChanged
        Try
            If optErreursBloquantes.Checked Then
                For Each oRow As DataGridViewRow In dtgvImportFromExcel.Rows
                    If Not oRow.DefaultCellStyle.ForeColor = Color.Red Then
                        oRow.Visible = False
                    Else
                        oRow.Visible = True
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows only green rows, those carrying a non-blocking error.
    ''' </summary>
    Private Sub optErreursNonBloquantes_CheckedChanged(sender As Object, e As EventArgs) Handles optErreursNonBloquantes.CheckedChanged
        Try
            If optErreursNonBloquantes.Checked Then
                For Each oRow As DataGridViewRow In dtgvImportFromExcel.Rows
                    If Not oRow.DefaultCellStyle.ForeColor = Color.Green Then
                        oRow.Visible = False
                    Else
                        oRow.Visible = True
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows blue and green rows and hides red ones and rows never audited.
    ''' </summary>
    Private Sub optHorsErreursBloquantes_CheckedChanged(sender As Object, e As EventArgs) Handles optHorsErreursBloquantes.CheckedChanged
        Try
            If optHorsErreursBloquantes.Checked Then
                For Each oRow As DataGridViewRow In dtgvImportFromExcel.Rows
                    If oRow.DefaultCellStyle.ForeColor = Color.Blue Or oRow.DefaultCellStyle.ForeColor = Color.Green Then
                        oRow.Visible = True
                    Else
                        oRow.Visible = False
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Selects every row, hidden ones included; the delete handler skips hidden rows, so a delete
    ''' after Select All removes only what the current filter shows.
    ''' </summary>
    Private Sub cntxtSélectionnerTout_Click(sender As Object, e As EventArgs) Handles cntxtSélectionnerTout.Click
        Try
            For Each oRow As DataGridViewRow In dtgvImportFromExcel.Rows
                oRow.Selected = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Run by the import button. After the blocking-error check it logs the start, reseeds the
    ''' stored liasse from the catalogue, reads the seeded rows into table_Data, overwrites the
    ''' amounts of the rows whose code matches a grid row, writes table_Data back keyed by five
    ''' columns, logs the totals and closes the form. Every grid row is processed, including rows
    ''' hidden by a filter.
    ''' </summary>
    Private Sub Procédure_Importation_En_Bloc()
        Dim LOC_DOUBLE_Brut_N As Double
        Dim LOC_DOUBLE_Prov_N As Double
        Dim LOC_STRING_CODE_Enregistrement As String
        Dim LOC_TOTAL_lignes_importées As Integer
        Dim LOC_TOTAL_lignes_modifiées As Integer
        Dim table_Data As DataTable
        Dim LOC_STRING_Path_Fichier_Log_Import As String
        With dtgvImportFromExcel
            Dim ERL_SQRUTY As Integer
            ' Counts every grid row, hidden or not; it sizes the loop and the progress bar and
            ' gives the totals logged when the reseed fails.
            Dim NB_LIGNES As Integer = .Rows.Count
            ' The Select inside the loop sets both sens values for every row, so nothing carries
            ' over from one row to the next.
            Dim LOC_SENS_N As String = "VIDE"
            Dim LOC_SENS_N_1 As String = "VIDE"
            ' *** Si la grille des données à importer a une erreur bloquante, pas la peine de poursuivre ***
            If Vérifier_Si_Grille_Contient_Erreurs_Bloquantes(dtgvImportFromExcel) Then
                MsgBox("Il existe encore des erreurs bloquantes, veuillez nettoyer les données à importer.")
                Exit Sub
            Else
                ' *** ICI ON LANCE UN LOG D"IMPORT ET ON EFFECTUE L'IMPORT SI LE LOG INDIQUE NO PROBLEM***
                ' *** On crée le fichier log ***
                LOC_STRING_Path_Fichier_Log_Import = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Quanelor Consult\Quanelor Liasse\JI.txt"
                ' *** ON ECRIT SUR LA PREMIERE LIGNE ***
                SW_ECRIRE_LANCEMENT_OPERATION_LIASSE("IMPORTATION", LOC_STRING_Path_Fichier_Log_Import, My.Settings.lblCodeDossier, My.Settings.lblRaisonDossier, LIASSE)
                ' From here the stored liasse is changed: the reset call below deletes every
                ' stored detail row for this dossier, exercice, declaration and liasse, then
                ' reseeds zeroed rows from the catalogue. This happens before any grid row is
                ' read. A later per-row failure does not bring back the previous amounts; a
                ' failed reseed does, and ends the import with every line failed.
                LOC_TOTAL_lignes_importées = 0
                LOC_TOTAL_lignes_modifiées = 0
                ' *** COMPTEUR D'ERREURS ***
                ERL_SQRUTY = 0
                ' *** ON REINITIALISE LA LIASSE DES DETAILS ***
                Try
                    REINITIALISER_LIASSE_NOUVELLE_METHODE(My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, DECLARATION_ID, LIASSE)
                Catch
                    ' A failed reseed ends the import: the journal records every grid row as read
                    ' and failed with none modified, for example 40 rows as 40 read, 0 modified,
                    ' 40 errors. The form is closed before the message box appears.
                    SW_ECRIRE_FIN_OPERATION_VIREMENT(LOC_STRING_Path_Fichier_Log_Import, NB_LIGNES, 0, NB_LIGNES, False)
                    Me.Close()
                    MsgBox("Opération terminée. Des erreurs existent." + vbCrLf + "Veuillez consulter le journal d'import.")
                    Exit Sub
                End Try
                ' table_Data receives the rows just seeded, with the stored table's columns, so
                ' REMPLIR can find rows by key and set the amount and sens columns by name.
                table_Data = New DataTable
                table_Data.Dispose()
                table_Data.Clear()
                ' Each key is placed between quotes with every apostrophe doubled, so a dossier
                ' code such as D'AB becomes 'D''AB' and does not end the literal early; LIKE with
                ' no wildcard in the value acts as an equality test.
                Dim string_Filtre_Initialisation_Table_Data As String = "DET_DOSSIER LIKE '" & Replace(My.Settings.lblCodeDossier, "'", "''") & "' AND DET_EXERCICE LIKE '" & Replace(My.Settings.lblExercice_En_Cours, "'", "''") & "' AND DET_DECLAR_ID LIKE '" & Replace(DECLARATION_ID, "'", "''") & "' AND DET_LIASSE LIKE '" & Replace(LIASSE, "'", "''") & "'"
                CréerTableIdentiqueAccessAvecDonnées(table_Data, My.Settings.lblPathMDB, "ACCESS_DB_PASSWORD", TABLE_DETAILS, string_Filtre_Initialisation_Table_Data)
                ' Grid rows are read by position, so they are taken in display order, hidden rows
                ' included.
                For LOC_COMPTEUR_LOOP As Integer = 0 To NB_LIGNES - 1
                    Try
                        ' Counts rows attempted; the modified counter only grows when REMPLIR
                        ' returns without an exception.
                        LOC_TOTAL_lignes_importées = LOC_TOTAL_lignes_importées + 1
                        ProgressBar1.Value = ((LOC_COMPTEUR_LOOP + 1) / NB_LIGNES) * 100
                        Try
                            ProgressBar1.Refresh()
                        Catch : End Try
                        ' Read by column Name; a grid without a DET_CODE_ENREGISTREMENT column
                        ' throws here and the row is counted as an error.
                        LOC_STRING_CODE_Enregistrement = CStr(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_CODE_ENREGISTREMENT").Value)
                        ' Each amount is converted on its own: a blank or non-numeric cell, or a
                        ' missing column such as DET_BRUT_N for the liasses whose template maps
                        ' only Net amounts, gives 0, which is the replacement the audit messages
                        ' announce.
                        Try
                            LOC_DOUBLE_Brut_N = CDbl(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_BRUT_N").Value)
                        Catch
                            LOC_DOUBLE_Brut_N = 0
                        End Try
                        Try
                            LOC_DOUBLE_Prov_N = CDbl(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_AMORT_N").Value)
                        Catch
                            LOC_DOUBLE_Prov_N = 0
                        End Try
                        Dim LOC_DOUBLE_Net_N As Double
                        Try
                            LOC_DOUBLE_Net_N = CDbl(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_NET_N").Value)
                        Catch
                            LOC_DOUBLE_Net_N = 0
                        End Try
                        Dim LOC_DOUBLE_Net_N_Moins_1 As Double
                        Try
                            LOC_DOUBLE_Net_N_Moins_1 = CDbl(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_NET_N_1").Value)
                        Catch
                            LOC_DOUBLE_Net_N_Moins_1 = 0
                        End Try
                        ' *** PARTICULARITES LIASSE F6005 VIREMENT ***
                        ' *** CAS PARTICULIER. LIASSE F6005, MONTANTS NET(N) ET NET(N+1) EGAUX ET SENS IDENTIQUE ***
                        ' *** EN CAS DE BILAN D'OUVERTURE, QUI N'EST PAS ENVISAGE DANS CETTE LIASSE, ON VIDERAIT NE VARIATION ***
                        ' *** CAS SIMPLIFIE, EN AMENDEMENT, ON CALCULE LE SENS N ET N+1 ***
                        Select Case LOC_STRING_CODE_Enregistrement
                            Case "F60050002", "F60050056"
                                ' *** LOGIQUE EXPLIQUE QUE SI LE BRUT TOTAL = NET N+1, LA COLONNE SENS N N'EST PAS JUSTIFIABLE, MDR ***
                                ' *** DE MEME, LE NET N = 0. DONC IL N'Y A PAS DE SENS ***
                                If LOC_DOUBLE_Net_N < 0 Then
                                    LOC_SENS_N = "P"
                                Else
                                    LOC_SENS_N = "B"
                                End If
                                If LOC_DOUBLE_Net_N_Moins_1 < 0 Then
                                    LOC_SENS_N_1 = "P"
                                Else
                                    LOC_SENS_N_1 = "B"
                                End If
                            Case Else
                                LOC_SENS_N = "VIDE"
                                LOC_SENS_N_1 = "VIDE"
                        End Select
                        ' REMPLIR only edits the matching seeded row of table_Data; no database
                        ' write happens inside the loop, so the whole batch is stored by the
                        ' single update after it. A code with no seeded row raises no error and is
                        ' still counted as modified.
                        REMPLIR_DETAIL_LIASSE_MODIFIER_NOUVELLE_METHODE(table_Data, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, DECLARATION_ID, LIASSE, LOC_STRING_CODE_Enregistrement, LOC_DOUBLE_Brut_N, LOC_DOUBLE_Prov_N, LOC_DOUBLE_Net_N, LOC_DOUBLE_Net_N_Moins_1, LOC_SENS_N, LOC_SENS_N_1)
                        LOC_TOTAL_lignes_modifiées = LOC_TOTAL_lignes_modifiées + 1
                    Catch ex As Exception
                        ' A failing row shows its message, gets the next error number in the
                        ' journal and is skipped; the loop goes on with the next row.
                        ERL_SQRUTY = ERL_SQRUTY + 1
                        MsgBox(ex.Message)
                        SW_ECRIRE_LIGNE_ERREUR_LIASSE(LOC_STRING_Path_Fichier_Log_Import, ERL_SQRUTY, LOC_STRING_CODE_Enregistrement, "NON MODIFIABLE")
                    End Try
                Next
                ' The five key columns handed to the update are the same five that REMPLIR selects
                ' on.
                Dim table_Data_Maj As String() = New String(4) {"DET_DOSSIER", "DET_EXERCICE", "DET_DECLAR_ID", "DET_LIASSE", "DET_CODE_ENREGISTREMENT"}
                Dim listeDonnees_Maj As List(Of String) = New List(Of String)(table_Data_Maj)
                UpdateAccessTableFromDataTable(table_Data, My.Settings.lblPathMDB, "ACCESS_DB_PASSWORD", TABLE_DETAILS, listeDonnees_Maj, Nothing)
                ' Both outcomes log the totals, close the form, show a message and refresh
                ' frmLiasse; only the success flag and the text differ. A row error does not undo
                ' the rows already written by the update.
                If ERL_SQRUTY = 0 Then
                    ' *** IMPORT REUSSI ***
                    SW_ECRIRE_FIN_OPERATION_VIREMENT(LOC_STRING_Path_Fichier_Log_Import, LOC_TOTAL_lignes_importées, LOC_TOTAL_lignes_modifiées, ERL_SQRUTY, True)
                    ' *** On finalise l'import et ont ferme la boite de dialogue ***
                    Me.Close()
                    MsgBox("Opération terminée avec succès." + vbCrLf + "Veuillez consulter le journal d'import.")
                    ' *** On rafraichit la liasse ***
                    Try
                        ' Reloads the liasse grid from the database so the imported amounts
                        ' appear; a failure there is only shown, because the import has already
                        ' been stored.
                        frmLiasse.INITIALISER_DATASET_GRILLE_LIASSE()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else
                    ' *** IL Y A EU AUMOINS UNE ERREUR LORS DE L'IMPORT ***
                    SW_ECRIRE_FIN_OPERATION_VIREMENT(LOC_STRING_Path_Fichier_Log_Import, LOC_TOTAL_lignes_importées, LOC_TOTAL_lignes_modifiées, ERL_SQRUTY, False)
                    ' *** ON ferme la boite de dialogue ***
                    Me.Close()
                    MsgBox("Opération terminée. Des erreurs existent." + vbCrLf + "Veuillez consulter le journal d'import.")
                    ' *** On rafraichit la liasse ***
                    Try
                        frmLiasse.INITIALISER_DATASET_GRILLE_LIASSE()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Import variant that rebuilds the stored liasse from the grid alone: it builds one new row
    ''' per grid row, deletes the stored rows for the four keys, inserts the new rows, and puts the
    ''' old rows back when that insert fails. Stored codes absent from the grid are not recreated.
    ''' Each grid code must already be stored, because its label is taken from the stored row.
    ''' </summary>
    Private Sub Procédure_Importation_En_Bloc_4_9()
        Dim LOC_DOUBLE_Brut_N As Double
        Dim LOC_DOUBLE_Prov_N As Double
        Dim LOC_STRING_CODE_Enregistrement As String
        Dim LOC_TOTAL_lignes_importées As Integer
        Dim LOC_TOTAL_lignes_modifiées As Integer
        Dim table_Data As DataTable
        Dim table_Data_Formulaire As DataTable
        Dim LOC_STRING_Path_Fichier_Log_Import As String
        With dtgvImportFromExcel
            Dim ERL_SQRUTY As Integer
            Dim NB_LIGNES As Integer = .Rows.Count
            Dim LOC_SENS_N As String = "VIDE"
            Dim LOC_STR_SENS_N As String
            Dim LOC_STR_LIBELLE_ENREGISTREMENT As String
            Dim LOC_SENS_N_1 As String = "VIDE"
            Dim LOC_STR_SENS_N_1 As String
            Dim LOC_STR_SENS_N_2 As String = "VIDE"
            table_Data = New DataTable
            table_Data.Dispose()
            table_Data.Clear()
            ' table_Data receives only the stored table's column layout; table_Data_Formulaire
            ' receives the current stored rows, used for labels and as the copy restored after a
            ' failed insert.
            CréerTableIdentiqueAccess(table_Data, My.Settings.lblPathMDB, "ACCESS_DB_PASSWORD", TABLE_DETAILS)
            table_Data_Formulaire = New DataTable
            table_Data_Formulaire.Dispose()
            table_Data_Formulaire.Clear()
            Dim string_Filtre_Formulaire As String = "DET_DOSSIER LIKE '" & Replace(My.Settings.lblCodeDossier, "'", "''") & "' AND DET_EXERCICE LIKE '" & Replace(My.Settings.lblExercice_En_Cours, "'", "''") & "' AND DET_DECLAR_ID LIKE '" & Replace(DECLARATION_ID, "'", "''") & "' AND DET_LIASSE LIKE '" & Replace(LIASSE, "'", "''") & "'"
            CréerTableIdentiqueAccessAvecDonnées(table_Data_Formulaire, My.Settings.lblPathMDB, "ACCESS_DB_PASSWORD", TABLE_DETAILS, string_Filtre_Formulaire)
            ' *** Si la grille des données à importer a une erreur bloquante, pas la peine de poursuivre ***
            If Vérifier_Si_Grille_Contient_Erreurs_Bloquantes(dtgvImportFromExcel) Then
                MsgBox("Il existe encore des erreurs bloquantes, veuillez nettoyer les données à importer.")
                Exit Sub
            Else
                ' *** ICI ON LANCE UN LOG D"IMPORT ET ON EFFECTUE L'IMPORT SI LE LOG INDIQUE NO PROBLEM***
                ' *** On crée le fichier log ***
                LOC_STRING_Path_Fichier_Log_Import = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Quanelor Consult\Quanelor Liasse\JI.txt"
                ' *** ON ECRIT SUR LA PREMIERE LIGNE ***
                SW_ECRIRE_LANCEMENT_OPERATION_LIASSE("IMPORTATION", LOC_STRING_Path_Fichier_Log_Import, My.Settings.lblCodeDossier, My.Settings.lblRaisonDossier, LIASSE)
                ' Attempted rows and rows added to table_Data are counted separately; the insert
                ' failure below moves all added rows into the error count.
                LOC_TOTAL_lignes_importées = 0
                LOC_TOTAL_lignes_modifiées = 0
                ' *** COMPTEUR D'ERREURS ***
                ERL_SQRUTY = 0
                For LOC_COMPTEUR_LOOP As Integer = 0 To NB_LIGNES - 1
                    LOC_TOTAL_lignes_importées = LOC_TOTAL_lignes_importées + 1
                    ProgressBar1.Value = ((LOC_COMPTEUR_LOOP + 1) / NB_LIGNES) * 100
                    Try
                        ProgressBar1.Refresh()
                    Catch : End Try
                    LOC_STRING_CODE_Enregistrement = CStr(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_CODE_ENREGISTREMENT").Value)
                    Dim DTV_LOC As New DataView(table_Data_Formulaire)
                    ' Selects the stored row with this code; Item(0) needs at least one such row,
                    ' and its label replaces whatever the grid holds.
                    DTV_LOC.RowFilter = "DET_CODE_ENREGISTREMENT = '" & Replace(LOC_STRING_CODE_Enregistrement, "'", "''") & "'"
                    LOC_STR_LIBELLE_ENREGISTREMENT = DTV_LOC.Item(0)("DET_LIBELLE_ENREGISTREMENT").ToString
                    Try
                        LOC_DOUBLE_Brut_N = CDbl(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_BRUT_N").Value)
                    Catch
                        LOC_DOUBLE_Brut_N = 0
                    End Try
                    Try
                        LOC_DOUBLE_Prov_N = CDbl(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_AMORT_N").Value)
                    Catch
                        LOC_DOUBLE_Prov_N = 0
                    End Try
                    Dim LOC_DOUBLE_Net_N As Double
                    Try
                        LOC_DOUBLE_Net_N = CDbl(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_NET_N").Value)
                    Catch
                        LOC_DOUBLE_Net_N = 0
                    End Try
                    Dim LOC_DOUBLE_Net_N_Moins_1 As Double
                    Try
                        LOC_DOUBLE_Net_N_Moins_1 = CDbl(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_NET_N_1").Value)
                    Catch
                        LOC_DOUBLE_Net_N_Moins_1 = 0
                    End Try
                    ' *** PARTICULARITES LIASSE F6005 VIREMENT ***
                    ' *** CAS PARTICULIER. LIASSE F6005, MONTANTS NET(N) ET NET(N+1) EGAUX ET SENS IDENTIQUE ***
                    ' *** EN CAS DE BILAN D'OUVERTURE, QUI N'EST PAS ENVISAGE DANS CETTE LIASSE, ON VIDERAIT NE VARIATION ***
                    ' *** CAS SIMPLIFIE, EN AMENDEMENT, ON CALCULE LE SENS N ET N+1 ***
                    Select Case LOC_STRING_CODE_Enregistrement
                        Case "F60050002"
                            ' *** LOGIQUE EXPLIQUE QUE SI LE BRUT TOTAL = NET N+1, LA COLONNE SENS N N'EST PAS JUSTIFIABLE, MDR ***
                            ' *** DE MEME, LE NET N = 0. DONC IL N'Y A PAS DE SENS ***
                            If LOC_DOUBLE_Net_N < 0 Then
                                LOC_STR_SENS_N = "P"
                            Else
                                LOC_STR_SENS_N = "B"
                            End If
                            If LOC_DOUBLE_Net_N_Moins_1 < 0 Then
                                LOC_STR_SENS_N_1 = "P"
                            Else
                                LOC_STR_SENS_N_1 = "B"
                            End If
                        Case "F60050056"
                            ' *** LOGIQUE EXPLIQUE QUE SI LE BRUT TOTAL = NET N+1, LA COLONNE SENS N N'EST PAS JUSTIFIABLE, MDR ***
                            ' *** DE MEME, LE NET N = 0. DONC IL N'Y A PAS DE SENS ***
                            If LOC_DOUBLE_Net_N < 0 Then
                                LOC_SENS_N_1 = "P"
                            Else
                                LOC_SENS_N_1 = "B"
                            End If
                            If LOC_DOUBLE_Net_N_Moins_1 < 0 Then
                                LOC_STR_SENS_N_2 = "P"
                            Else
                                LOC_STR_SENS_N_2 = "B"
                            End If
                    End Select
                    ' Amounts come from the grid; the cahier is fixed to C2016 and both sens
                    ' columns to "VIDE", the same values the seeding writes.
                    DTR_DETAILS = table_Data.NewRow()
                    DTR_DETAILS("DET_DOSSIER") = My.Settings.lblCodeDossier
                    DTR_DETAILS("DET_EXERCICE") = My.Settings.lblExercice_En_Cours
                    DTR_DETAILS("DET_DECLAR_ID") = DECLARATION_ID
                    DTR_DETAILS("DET_LIASSE") = LIASSE
                    DTR_DETAILS("DET_CODE_ENREGISTREMENT") = LOC_STRING_CODE_Enregistrement
                    DTR_DETAILS("DET_LIBELLE_ENREGISTREMENT") = LOC_STR_LIBELLE_ENREGISTREMENT
                    DTR_DETAILS("DET_BRUT_N") = LOC_DOUBLE_Brut_N
                    DTR_DETAILS("DET_AMORT_N") = LOC_DOUBLE_Prov_N
                    DTR_DETAILS("DET_NET_N") = LOC_DOUBLE_Net_N
                    DTR_DETAILS("DET_NET_N_1") = LOC_DOUBLE_Net_N_Moins_1
                    DTR_DETAILS("DET_CAHIER") = "C2016"
                    DTR_DETAILS("DET_SENS_N") = "VIDE"
                    DTR_DETAILS("DET_SENS_N_1") = "VIDE"
                    ' Add can fail for a row the table's constraints refuse; that row is counted
                    ' as an error and logged, and the loop continues.
                    Try
                        table_Data.Rows.Add(DTR_DETAILS)
                        LOC_TOTAL_lignes_modifiées = LOC_TOTAL_lignes_modifiées + 1
                    Catch ex As Exception
                        ERL_SQRUTY = ERL_SQRUTY + 1
                        MsgBox(ex.Message)
                        SW_ECRIRE_LIGNE_ERREUR_LIASSE(LOC_STRING_Path_Fichier_Log_Import, ERL_SQRUTY, LOC_STRING_CODE_Enregistrement, "NON MODIFIABLE")
                    End Try
                Next
                ' The delete runs after every row is built and before the insert; from here until
                ' the insert completes, the four keys have no stored rows.
                SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, TABLE_DETAILS, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_DECLAR_ID", "=", DECLARATION_ID, "DET_LIASSE", "=", LIASSE, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
                Try
                    InsertDataFromDataTable(table_Data, My.Settings.lblPathMDB, "ACCESS_DB_PASSWORD", TABLE_DETAILS)
                Catch
                    ' The insert rolled back its rows: the stored rows, read into
                    ' table_Data_Formulaire above, are written again, and every line counts as failed.
                    InsertDataFromDataTable(table_Data_Formulaire, My.Settings.lblPathMDB, "ACCESS_DB_PASSWORD", TABLE_DETAILS)
                    ERL_SQRUTY = ERL_SQRUTY + LOC_TOTAL_lignes_modifiées
                    LOC_TOTAL_lignes_modifiées = 0
                End Try
                ' *** ICI ON TEST L'EXISTENCE OU PAS D'UNE LIASSE F6005 DANS LES DONNEES QUE L'ON SOUHAITE IMPORTER ***
                IMPORTER_SI_F6005(LOC_TOTAL_lignes_modifiées, ERL_SQRUTY, LOC_STRING_Path_Fichier_Log_Import)
                If ERL_SQRUTY = 0 Then
                    ' *** IMPORT REUSSI ***
                    SW_ECRIRE_FIN_OPERATION_VIREMENT(LOC_STRING_Path_Fichier_Log_Import, LOC_TOTAL_lignes_importées, LOC_TOTAL_lignes_modifiées, ERL_SQRUTY, True)
                    ' *** On finalise l'import et ont ferme la boite de dialogue ***
                    Me.Close()
                    MsgBox("Opération terminée avec succès." + vbCrLf + "Veuillez consulter le journal d'import.")
                    ' *** On rafraichit la liasse ***
                    Try
                        frmLiasse.INITIALISER_DATASET_GRILLE_LIASSE()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else
                    ' *** IL Y A EU AUMOINS UNE ERREUR LORS DE L'IMPORT ***
                    SW_ECRIRE_FIN_OPERATION_VIREMENT(LOC_STRING_Path_Fichier_Log_Import, LOC_TOTAL_lignes_importées, LOC_TOTAL_lignes_modifiées, ERL_SQRUTY, False)
                    ' *** ON ferme la boite de dialogue ***
                    Me.Close()
                    MsgBox("Opération terminée. Des erreurs existent." + vbCrLf + "Veuillez consulter le journal d'import.")
                    ' *** On rafraichit la liasse ***
                    Try
                        frmLiasse.INITIALISER_DATASET_GRILLE_LIASSE()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs the bulk procedure, which reseeds the liasse from the catalogue before writing the grid
    ''' amounts.
    ''' </summary>
    Private Sub btnImporterDonnées_Click(sender As Object, e As EventArgs) Handles btnImporterDonnées.Click
        Call Procédure_Importation_En_Bloc()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Import variant that updates stored rows one grid row at a time without reseeding: each code
    ''' must already be stored exactly once for the four keys. Each matching row is saved at once,
    ''' so a later error leaves earlier rows saved. Codes with no match or with duplicates are
    ''' logged as INEXISTANT and counted as errors.
    ''' </summary>
    Private Sub Procédure_Importation_Ligne_Par_Ligne()
        With dtgvImportFromExcel
            Dim LOC_DOUBLE_Brut_N As Double
            Dim LOC_DOUBLE_Prov_N As Double
            Dim LOC_STRING_CODE_Enregistrement As String
            Dim ERL_SQRUTY As Integer
            Dim NB_LIGNES As Integer = .Rows.Count
            Dim LOC_TOTAL_lignes_importées As Integer = 0
            Dim LOC_TOTAL_lignes_modifiées As Integer = 0
            Dim LOC_SENS_N As String = "VIDE"
            Dim LOC_STR_SENS_N As String = "VIDE"
            Dim LOC_STR_SENS_N_1 As String = "VIDE"
            Dim LOC_STR_SENS_N_2 As String = "VIDE"
            ' *** Si la grille des données à importer a une erreur bloquante, pas la peine de poursuivre ***
            If Vérifier_Si_Grille_Contient_Erreurs_Bloquantes(dtgvImportFromExcel) Then
                MsgBox("Il existe encore des erreurs bloquantes, veuillez nettoyer les données à importer.")
                Exit Sub
            Else
                ' *** ICI ON LANCE UN LOG D"IMPORT ET ON EFFECTUE L'IMPORT SI LE LOG INDIQUE NO PROBLEM***
                ' *** On crée le fichier log ***
                Dim LOC_STRING_Path_Fichier_Log_Import As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Quanelor Consult\Quanelor Liasse\JI.txt"
                ' *** ON ECRIT SUR LA PREMIERE LIGNE ***
                SW_ECRIRE_LANCEMENT_OPERATION_LIASSE("IMPORTATION", LOC_STRING_Path_Fichier_Log_Import, My.Settings.lblCodeDossier, My.Settings.lblRaisonDossier, LIASSE)
                ' *** COMPTEUR D'ERREURS ***
                ERL_SQRUTY = 0
                For LOC_COMPTEUR_LOOP As Integer = 0 To NB_LIGNES - 1
                    LOC_TOTAL_lignes_importées = LOC_TOTAL_lignes_importées + 1
                    ' Same progress arithmetic as the audit: with 4 rows the bar reads 25, 50, 75,
                    ' 100.
                    ProgressBar1.Value = ((LOC_COMPTEUR_LOOP + 1) / NB_LIGNES) * 100
                    Try
                        ProgressBar1.Refresh()
                    Catch : End Try
                    LOC_STRING_CODE_Enregistrement = CStr(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_CODE_ENREGISTREMENT").Value)
                    Try
                        LOC_DOUBLE_Brut_N = CDbl(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_BRUT_N").Value)
                    Catch
                        LOC_DOUBLE_Brut_N = 0
                    End Try
                    Try
                        LOC_DOUBLE_Prov_N = CDbl(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_AMORT_N").Value)
                    Catch
                        LOC_DOUBLE_Prov_N = 0
                    End Try
                    Dim LOC_DOUBLE_Net_N As Double
                    Try
                        LOC_DOUBLE_Net_N = CDbl(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_NET_N").Value)
                    Catch
                        LOC_DOUBLE_Net_N = 0
                    End Try
                    Dim LOC_DOUBLE_Net_N_Moins_1 As Double
                    Try
                        LOC_DOUBLE_Net_N_Moins_1 = CDbl(.Rows(LOC_COMPTEUR_LOOP).Cells("DET_NET_N_1").Value)
                    Catch
                        LOC_DOUBLE_Net_N_Moins_1 = 0
                    End Try
                    ' *** PARTICULARITES LIASSE F6005 VIREMENT ***
                    ' *** CAS PARTICULIER. LIASSE F6005, MONTANTS NET(N) ET NET(N+1) EGAUX ET SENS IDENTIQUE ***
                    ' *** EN CAS DE BILAN D'OUVERTURE, QUI N'EST PAS ENVISAGE DANS CETTE LIASSE, ON VIDERAIT NE VARIATION ***
                    ' *** CAS SIMPLIFIE, EN AMENDEMENT, ON CALCULE LE SENS N ET N+1 ***
                    Select Case LOC_STRING_CODE_Enregistrement
                        Case "F60050002"
                            ' *** LOGIQUE EXPLIQUE QUE SI LE BRUT TOTAL = NET N+1, LA COLONNE SENS N N'EST PAS JUSTIFIABLE, MDR ***
                            ' *** DE MEME, LE NET N = 0. DONC IL N'Y A PAS DE SENS ***
                            If LOC_DOUBLE_Net_N < 0 Then
                                LOC_STR_SENS_N = "P"
                            Else
                                LOC_STR_SENS_N = "B"
                            End If
                            If LOC_DOUBLE_Net_N_Moins_1 < 0 Then
                                LOC_STR_SENS_N_1 = "P"
                            Else
                                LOC_STR_SENS_N_1 = "B"
                            End If
                        Case "F60050056"
                            ' *** LOGIQUE EXPLIQUE QUE SI LE BRUT TOTAL = NET N+1, LA COLONNE SENS N N'EST PAS JUSTIFIABLE, MDR ***
                            ' *** DE MEME, LE NET N = 0. DONC IL N'Y A PAS DE SENS ***
                            If LOC_DOUBLE_Net_N < 0 Then
                                LOC_SENS_N = "P"
                            Else
                                LOC_SENS_N = "B"
                            End If
                            If LOC_DOUBLE_Net_N_Moins_1 < 0 Then
                                LOC_STR_SENS_N_2 = "P"
                            Else
                                LOC_STR_SENS_N_2 = "B"
                            End If
                    End Select
                    ' One query per grid row, filtered by the four keys plus the code; the rows
                    ' come back in a table named TABLE_DETAILS.
                    DTS_DETAILS = DTS(My.Settings.lblPathMDB, TABLE_DETAILS, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_DECLAR_ID", "=", DECLARATION_ID, "DET_LIASSE", "=", LIASSE, "DET_CODE_ENREGISTREMENT", "=", LOC_STRING_CODE_Enregistrement, Nothing, Nothing, False, Nothing, Nothing, False)
                    DTT_DETAILS = DTS_DETAILS.Tables(TABLE_DETAILS)
                    ' Exactly one match is required: 0 rows (code never seeded) and 2 or more
                    ' (duplicates) both take the error branch.
                    If DTT_DETAILS.Rows.Count = 1 Then
                        DTR_DETAILS = DTS_DETAILS.Tables(TABLE_DETAILS).Rows(0)
                        DTR_DETAILS("DET_DOSSIER") = My.Settings.lblCodeDossier
                        DTR_DETAILS("DET_EXERCICE") = My.Settings.lblExercice_En_Cours
                        DTR_DETAILS("DET_DECLAR_ID") = DECLARATION_ID
                        DTR_DETAILS("DET_LIASSE") = LIASSE
                        DTR_DETAILS("DET_CODE_ENREGISTREMENT") = LOC_STRING_CODE_Enregistrement
                        ' Only amounts, cahier and sens change; the key columns are written back
                        ' with the values they were matched on, and both sens columns get "VIDE".
                        DTR_DETAILS("DET_BRUT_N") = LOC_DOUBLE_Brut_N
                        DTR_DETAILS("DET_AMORT_N") = LOC_DOUBLE_Prov_N
                        DTR_DETAILS("DET_NET_N") = LOC_DOUBLE_Net_N
                        DTR_DETAILS("DET_NET_N_1") = LOC_DOUBLE_Net_N_Moins_1
                        DTR_DETAILS("DET_CAHIER") = "C2016"
                        DTR_DETAILS("DET_SENS_N") = "VIDE"
                        DTR_DETAILS("DET_SENS_N_1") = "VIDE"
                        Try
                            ' Saves this single row right away; on failure it is logged as NON
                            ' MODIFIABLE and the loop moves on.
                            MODIFIER_ENREGISTREMENT_A_DATASET(DTR_DETAILS, DTS_DETAILS, DTT_DETAILS, My.Settings.lblPathMDB, TABLE_DETAILS)
                            LOC_TOTAL_lignes_modifiées = LOC_TOTAL_lignes_modifiées + 1
                        Catch ex As Exception
                            ERL_SQRUTY = ERL_SQRUTY + 1
                            MsgBox(ex.Message)
                            SW_ECRIRE_LIGNE_ERREUR_LIASSE(LOC_STRING_Path_Fichier_Log_Import, ERL_SQRUTY, LOC_STRING_CODE_Enregistrement, "NON MODIFIABLE")
                        End Try
                    Else
                        MsgBox("Cet enregistrement " & LOC_STRING_CODE_Enregistrement & " n'existe pas dans la liste des codes déjà initiés, ou il existe en double.", MsgBoxStyle.OkOnly, "BrileVan")
                        ERL_SQRUTY = ERL_SQRUTY + 1
                        SW_ECRIRE_LIGNE_ERREUR_LIASSE(LOC_STRING_Path_Fichier_Log_Import, ERL_SQRUTY, LOC_STRING_CODE_Enregistrement, "INEXISTANT")
                    End If
                Next
                ' *** ICI ON TEST L'EXISTENCE OU PAS D'UNE LIASSE F6005 DANS LES DONNEES QUE L'ON SOUHAITE IMPORTER ***
                IMPORTER_SI_F6005(LOC_TOTAL_lignes_modifiées, ERL_SQRUTY, LOC_STRING_Path_Fichier_Log_Import)
                If ERL_SQRUTY = 0 Then
                    ' *** IMPORT REUSSI ***
                    SW_ECRIRE_FIN_OPERATION_VIREMENT(LOC_STRING_Path_Fichier_Log_Import, LOC_TOTAL_lignes_importées, LOC_TOTAL_lignes_modifiées, ERL_SQRUTY, True)
                    ' *** On finalise l'import et ont ferme la boite de dialogue ***
                    Me.Close()
                    MsgBox("Opération terminée avec succès." + vbCrLf + "Veuillez consulter le journal d'import.")
                    ' *** On rafraichit la liasse ***
                    Try
                        frmLiasse.INITIALISER_DATASET_GRILLE_LIASSE()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else
                    ' *** IL Y A EU AUMOINS UNE ERREUR LORS DE L'IMPORT ***
                    SW_ECRIRE_FIN_OPERATION_VIREMENT(LOC_STRING_Path_Fichier_Log_Import, LOC_TOTAL_lignes_importées, LOC_TOTAL_lignes_modifiées, ERL_SQRUTY, False)
                    ' *** ON ferme la boite de dialogue ***
                    Me.Close()
                    MsgBox("Opération terminée. Des erreurs existent." + vbCrLf + "Veuillez consulter le journal d'import.")
                    ' *** On rafraichit la liasse ***
                    Try
                        frmLiasse.INITIALISER_DATASET_GRILLE_LIASSE()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' For liasse F6005 only, sets the codes F60050000, F60050001 and F60050055 to zero amounts
    ''' with every sens "VIDE", each saved on its own. A code stored zero or several times is
    ''' skipped with no error counted. The counters are ByRef, so each save or failure here adds to
    ''' the caller's totals.
    ''' </summary>
    Private Sub IMPORTER_SI_F6005(ByRef COMPTEUR_SUCCES As Integer, ByRef NB_ERREURS As Integer, PATH_JOURNAL As String)
        Dim LOC_STRING_CODE_Enregistrement As String
        Dim LOC_DOUBLE_Brut_N As Double
        Dim LOC_DOUBLE_Prov_N As Double
        Dim LOC_DOUBLE_NetN As Double
        Dim LOC_DOUBLE_NetN_1 As Double
        Dim LOC_SENS_N_P As String = "VIDE"
        Dim LOC_SENS_N_1_P As String = "VIDE"
        Dim LOC_STR_SENS_N As String = "VIDE"
        Dim LOC_SENS_N_1 As String = "VIDE"
        ' *** ON TRAITE LA LIASSE F6005 SI ELLE EXISTE ***
        If LIASSE = "F6005" Then
            ' *** CODE F60050000
            LOC_STRING_CODE_Enregistrement = "F60050000"
            LOC_DOUBLE_Brut_N = 0
            LOC_DOUBLE_Prov_N = 0
            LOC_DOUBLE_NetN = 0
            LOC_DOUBLE_NetN_1 = 0
            ' Same lookup as the line-by-line import, narrowed to one fixed code.
            DTS_DETAILS = DTS(My.Settings.lblPathMDB, TABLE_DETAILS, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_DECLAR_ID", "=", DECLARATION_ID, "DET_LIASSE", "=", LIASSE, "DET_CODE_ENREGISTREMENT", "=", LOC_STRING_CODE_Enregistrement, Nothing, Nothing, False, Nothing, Nothing, False)
            DTT_DETAILS = DTS_DETAILS.Tables(TABLE_DETAILS)
            If DTT_DETAILS.Rows.Count = 1 Then
                DTR_DETAILS = DTS_DETAILS.Tables(TABLE_DETAILS).Rows(0)
                DTR_DETAILS("DET_DOSSIER") = My.Settings.lblCodeDossier
                DTR_DETAILS("DET_EXERCICE") = My.Settings.lblExercice_En_Cours
                DTR_DETAILS("DET_DECLAR_ID") = DECLARATION_ID
                DTR_DETAILS("DET_LIASSE") = LIASSE
                DTR_DETAILS("DET_CODE_ENREGISTREMENT") = LOC_STRING_CODE_Enregistrement
                DTR_DETAILS("DET_BRUT_N") = LOC_DOUBLE_Brut_N
                DTR_DETAILS("DET_AMORT_N") = LOC_DOUBLE_Prov_N
                DTR_DETAILS("DET_NET_N") = LOC_DOUBLE_NetN
                DTR_DETAILS("DET_NET_N_1") = LOC_DOUBLE_NetN_1
                DTR_DETAILS("DET_CAHIER") = "C2016"
                DTR_DETAILS("DET_SENS_N") = "VIDE"
                DTR_DETAILS("DET_SENS_N_1") = "VIDE"
                Try
                    MODIFIER_ENREGISTREMENT_A_DATASET(DTR_DETAILS, DTS_DETAILS, DTT_DETAILS, My.Settings.lblPathMDB, TABLE_DETAILS)
                    COMPTEUR_SUCCES = COMPTEUR_SUCCES + 1
                Catch ex As Exception
                    NB_ERREURS = NB_ERREURS + 1
                    MsgBox(ex.Message)
                    ' Error numbers continue from the caller's count, so this step's journal lines
                    ' follow the import's own.
                    SW_ECRIRE_LIGNE_ERREUR_LIASSE(PATH_JOURNAL, NB_ERREURS, LOC_STRING_CODE_Enregistrement, "NON MODIFIABLE")
                End Try
            End If
            ' *** CODE F60050001 VOL TEMPORAIREMENT FERMEES
            LOC_STRING_CODE_Enregistrement = "F60050001"
            LOC_DOUBLE_Brut_N = 0
            LOC_DOUBLE_Prov_N = 0
            LOC_DOUBLE_NetN = 0
            LOC_DOUBLE_NetN_1 = 0
            DTS_DETAILS = DTS(My.Settings.lblPathMDB, TABLE_DETAILS, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_DECLAR_ID", "=", DECLARATION_ID, "DET_LIASSE", "=", LIASSE, "DET_CODE_ENREGISTREMENT", "=", LOC_STRING_CODE_Enregistrement, Nothing, Nothing, False, Nothing, Nothing, False)
            DTT_DETAILS = DTS_DETAILS.Tables(TABLE_DETAILS)
            If DTT_DETAILS.Rows.Count = 1 Then
                DTR_DETAILS = DTS_DETAILS.Tables(TABLE_DETAILS).Rows(0)
                DTR_DETAILS("DET_DOSSIER") = My.Settings.lblCodeDossier
                DTR_DETAILS("DET_EXERCICE") = My.Settings.lblExercice_En_Cours
                DTR_DETAILS("DET_DECLAR_ID") = DECLARATION_ID
                DTR_DETAILS("DET_LIASSE") = LIASSE
                DTR_DETAILS("DET_CODE_ENREGISTREMENT") = LOC_STRING_CODE_Enregistrement
                DTR_DETAILS("DET_BRUT_N") = LOC_DOUBLE_Brut_N
                DTR_DETAILS("DET_AMORT_N") = LOC_DOUBLE_Prov_N
                DTR_DETAILS("DET_NET_N") = LOC_DOUBLE_NetN
                DTR_DETAILS("DET_NET_N_1") = LOC_DOUBLE_NetN_1
                DTR_DETAILS("DET_CAHIER") = "C2016"
                DTR_DETAILS("DET_SENS_N") = LOC_SENS_N_P
                DTR_DETAILS("DET_SENS_N_1") = LOC_SENS_N_1_P
                Try
                    MODIFIER_ENREGISTREMENT_A_DATASET(DTR_DETAILS, DTS_DETAILS, DTT_DETAILS, My.Settings.lblPathMDB, TABLE_DETAILS)
                    COMPTEUR_SUCCES = COMPTEUR_SUCCES + 1
                Catch ex As Exception
                    NB_ERREURS = NB_ERREURS + 1
                    MsgBox(ex.Message)
                    SW_ECRIRE_LIGNE_ERREUR_LIASSE(PATH_JOURNAL, NB_ERREURS, LOC_STRING_CODE_Enregistrement, "NON MODIFIABLE")
                End Try
            End If
            ' *** CODE F60050055 VOL DEFINITIVENT FERMEES
            LOC_STRING_CODE_Enregistrement = "F60050055"
            LOC_DOUBLE_Brut_N = 0
            LOC_DOUBLE_Prov_N = 0
            LOC_DOUBLE_NetN = 0
            LOC_DOUBLE_NetN_1 = 0
            DTS_DETAILS = DTS(My.Settings.lblPathMDB, TABLE_DETAILS, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_DECLAR_ID", "=", DECLARATION_ID, "DET_LIASSE", "=", LIASSE, "DET_CODE_ENREGISTREMENT", "=", LOC_STRING_CODE_Enregistrement, Nothing, Nothing, False, Nothing, Nothing, False)
            DTT_DETAILS = DTS_DETAILS.Tables(TABLE_DETAILS)
            If DTT_DETAILS.Rows.Count = 1 Then
                DTR_DETAILS = DTS_DETAILS.Tables(TABLE_DETAILS).Rows(0)
                DTR_DETAILS("DET_DOSSIER") = My.Settings.lblCodeDossier
                DTR_DETAILS("DET_EXERCICE") = My.Settings.lblExercice_En_Cours
                DTR_DETAILS("DET_DECLAR_ID") = DECLARATION_ID
                DTR_DETAILS("DET_LIASSE") = LIASSE
                DTR_DETAILS("DET_CODE_ENREGISTREMENT") = LOC_STRING_CODE_Enregistrement
                DTR_DETAILS("DET_BRUT_N") = LOC_DOUBLE_Brut_N
                DTR_DETAILS("DET_AMORT_N") = LOC_DOUBLE_Prov_N
                DTR_DETAILS("DET_NET_N") = LOC_DOUBLE_NetN
                DTR_DETAILS("DET_NET_N_1") = LOC_DOUBLE_NetN_1
                DTR_DETAILS("DET_CAHIER") = "C2016"
                DTR_DETAILS("DET_SENS_N") = LOC_STR_SENS_N
                DTR_DETAILS("DET_SENS_N_1") = LOC_SENS_N_1
                Try
                    MODIFIER_ENREGISTREMENT_A_DATASET(DTR_DETAILS, DTS_DETAILS, DTT_DETAILS, My.Settings.lblPathMDB, TABLE_DETAILS)
                    COMPTEUR_SUCCES = COMPTEUR_SUCCES + 1
                Catch ex As Exception
                    NB_ERREURS = NB_ERREURS + 1
                    MsgBox(ex.Message)
                    SW_ECRIRE_LIGNE_ERREUR_LIASSE(PATH_JOURNAL, NB_ERREURS, LOC_STRING_CODE_Enregistrement, "NON MODIFIABLE")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps the column under the pointer to the record code. Only the column Name is read by the
    ''' audit and the imports; the cells stay as pasted.
    ''' </summary>
    Private Sub CntxtCode_Click(sender As Object, e As EventArgs) Handles CntxtCode.Click
        Try
            Dim LOC_INTEGER_COLONNE_INDEX As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Code", 110, False, 2)
            dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_CODE_ENREGISTREMENT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the column under the pointer to the label; the audit checks it when present, and no
    ''' import procedure reads it.
    ''' </summary>
    Private Sub CntxtLibellé_Click(sender As Object, e As EventArgs) Handles CntxtLibellé.Click
        Try
            Dim LOC_INTEGER_COLONNE_INDEX As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Libellé", 300, False, 2)
            dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_LIBELLE_ENREGISTREMENT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Brut (N) mapping; the menu item is visible only for F6001, and without this column the
    ''' import uses 0.
    ''' </summary>
    Private Sub CntxtBrutN_Click(sender As Object, e As EventArgs) Handles CntxtBrutN.Click
        Try
            Dim LOC_INTEGER_COLONNE_INDEX As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Brut (N)", 110, False, 3)
            ' These menu mappings use no decimals in the display format, while the template
            ' mapping uses three.
            dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).DefaultCellStyle.Format = "# ##0"
            dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_BRUT_N"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Net (N) mapping, required by the audit for every liasse.
    ''' </summary>
    Private Sub CntxtNetN_Click(sender As Object, e As EventArgs) Handles CntxtNetN.Click
        Try
            Dim LOC_INTEGER_COLONNE_INDEX As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Net (N)", 110, False, 3)
            dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).DefaultCellStyle.Format = "# ##0"
            dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_NET_N"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Amort./Prov. (N) mapping; like Brut (N), only offered for F6001.
    ''' </summary>
    Private Sub CntxtAmortProv_Click(sender As Object, e As EventArgs) Handles CntxtAmortProv.Click
        Try
            Dim LOC_INTEGER_COLONNE_INDEX As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Amort (N)", 110, False, 3)
            dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).DefaultCellStyle.Format = "# ##0"
            dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_AMORT_N"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Net (N-1) mapping, required by the audit for every liasse.
    ''' </summary>
    Private Sub CntxtN_1_Click(sender As Object, e As EventArgs) Handles CntxtN_1.Click
        Try
            Dim LOC_INTEGER_COLONNE_INDEX As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Net (N-1)", 110, False, 3)
            dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).DefaultCellStyle.Format = "# ##0"
            dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_NET_N_1"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the blank template for the current liasse through the shell, which starts the program
    ''' registered for .xlt files. Templates are read from a Templates folder under the roaming
    ''' application data path, and the two F6004 variants have separate files.
    ''' </summary>
    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Try
            Dim startInfo = New ProcessStartInfo()
            startInfo.WindowStyle = ProcessWindowStyle.Hidden
            Select Case LIASSE
                Case "F6001"
                    startInfo.FileName = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Quanelor Consult\Quanelor Liasse\Templates\Modèle F6001.xlt"
                Case "F6002"
                    startInfo.FileName = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Quanelor Consult\Quanelor Liasse\Templates\Modèle F6002.xlt"
                Case "F6003"
                    startInfo.FileName = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Quanelor Consult\Quanelor Liasse\Templates\Modèle F6003.xlt"
                Case "F6004-AUT"
                    startInfo.FileName = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Quanelor Consult\Quanelor Liasse\Templates\Modèle F6004-Aut.xlt"
                Case "F6004-REF"
                    startInfo.FileName = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Quanelor Consult\Quanelor Liasse\Templates\Modèle F6004-Ref.xlt"
                Case "F6005"
                    startInfo.FileName = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Quanelor Consult\Quanelor Liasse\Templates\Modèle F6005.xlt"
            End Select
            startInfo.UseShellExecute = True
            Process.Start(startInfo)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checked: names columns by position after the template layout. F6001 uses code, label, Brut
    ''' (N), Amort (N), Net (N), Net (N-1) in columns 0 to 5; other liasses use code, label, Net
    ''' (N), Net (N-1) in columns 0 to 3. Each step has its own Try, so with only 3 pasted columns
    ''' the fourth step fails on the index, shows its message and stops, leaving columns 0 to 2
    ''' mapped. Unchecked: every column becomes NON_AFFECTEE.
    ''' </summary>
    Private Sub chkModèleQuanelor_CheckedChanged(sender As Object, e As EventArgs) Handles chkModèleQuanelor.CheckedChanged
        Dim LOC_INTEGER_COLONNE_INDEX As Integer
        Select Case LIASSE
            Case "F6001"
                If chkModèleQuanelor.Checked = True Then
                    Try
                        LOC_INTEGER_COLONNE_INDEX = 0
                        GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Code", 100, False, 1)
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_CODE_ENREGISTREMENT"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                    Try
                        LOC_INTEGER_COLONNE_INDEX = 1
                        GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Libellé", 300, False, 1)
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_LIBELLE_ENREGISTREMENT"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                    Try
                        LOC_INTEGER_COLONNE_INDEX = 2
                        GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Brut (N)", 110, False, 3)
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).DefaultCellStyle.Format = "# ##0.000"
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_BRUT_N"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                    Try
                        LOC_INTEGER_COLONNE_INDEX = 3
                        GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Amort (N)", 110, False, 3)
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).DefaultCellStyle.Format = "# ##0.000"
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_AMORT_N"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                    Try
                        LOC_INTEGER_COLONNE_INDEX = 4
                        GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Net (N)", 110, False, 3)
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).DefaultCellStyle.Format = "# ##0.000"
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_NET_N"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                    Try
                        LOC_INTEGER_COLONNE_INDEX = 5
                        GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Net (N-1)", 110, False, 3)
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).DefaultCellStyle.Format = "# ##0.000"
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_NET_N_1"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                Else
                    ' *** SUPPRESSION DE TOUTES LES COLONNES ***
                    Try
                        ' Unchecking undoes every mapping, including the ones made by hand from
                        ' the context menu.
                        For I = 0 To dtgvImportFromExcel.ColumnCount - 1
                            GESTION_COLONNES(dtgvImportFromExcel.Columns(I), True, "", 110, False, 1)
                            dtgvImportFromExcel.Columns(I).Name = "NON_AFFECTEE"
                        Next
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                End If
            Case Else
                If chkModèleQuanelor.Checked = True Then
                    Try
                        LOC_INTEGER_COLONNE_INDEX = 0
                        ' The other liasses' template has no Brut or Amort columns, so the two Net
                        ' amounts sit in columns 2 and 3.
                        GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Code", 100, False, 1)
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_CODE_ENREGISTREMENT"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                    Try
                        LOC_INTEGER_COLONNE_INDEX = 1
                        GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Libellé", 300, False, 1)
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_LIBELLE_ENREGISTREMENT"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                    Try
                        LOC_INTEGER_COLONNE_INDEX = 2
                        GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Net (N)", 110, False, 3)
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).DefaultCellStyle.Format = "# ##0.000"
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_NET_N"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                    Try
                        LOC_INTEGER_COLONNE_INDEX = 3
                        GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Net (N-1)", 110, False, 3)
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).DefaultCellStyle.Format = "# ##0.000"
                        dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "DET_NET_N_1"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                Else
                    ' *** SUPPRESSION DE TOUTES LES COLONNES ***
                    Try
                        For I = 0 To dtgvImportFromExcel.ColumnCount - 1
                            GESTION_COLONNES(dtgvImportFromExcel.Columns(I), True, "", 110, False, 1)
                            dtgvImportFromExcel.Columns(I).Name = "NON_AFFECTEE"
                        Next
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                End If
        End Select

    End Sub

    Private Sub CopierLaSélectionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopierLaSélectionToolStripMenuItem.Click
        COPYY()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        ' Uses the help form's default instance, setting THEME before Show.
        frmVideoHelp.THEME = "IMPORTER"
        frmVideoHelp.Show()
    End Sub

    ''' <summary>
    ''' Unmaps the column under the pointer: NON_AFFECTEE matches none of the names the audit and
    ''' imports look for, so both ignore the column.
    ''' </summary>
    Private Sub NePasAffecterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NePasAffecterToolStripMenuItem.Click
        Try
            Dim LOC_INTEGER_COLONNE_INDEX As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX), True, "Non affectée", 110, False, 3)
            dtgvImportFromExcel.Columns(LOC_INTEGER_COLONNE_INDEX).Name = "NON_AFFECTEE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the stored rows for the four keys, then inserts one zeroed row per catalogue entry
    ''' of this liasse in cahier C2016. The bulk import depends on this seeding, because REMPLIR
    ''' only updates rows that already exist. When the insert fails, the stored rows are put back
    ''' and the error is passed on.
    ''' </summary>
    Private Sub REINITIALISER_LIASSE_NOUVELLE_METHODE(_DOSSIER As String, _EXERCICE As String, _DECLARATION_ID As String, _LIASSE As String)
        ' *** ON REINITIALISE LA LIASSE ***
        ' *** On vide la table _004_DETAILS_LIASSES ***
        Dim Filtre_Nettoyage As String = "DET_DOSSIER LIKE '" & Replace(_DOSSIER, "'", "''") & "' AND DET_EXERCICE LIKE '" & Replace(_EXERCICE, "'", "''") & "' AND DET_DECLAR_ID LIKE '" & Replace(_DECLARATION_ID, "'", "''") & "' AND DET_LIASSE LIKE '" & Replace(_LIASSE, "'", "''") & "'"
        ' The stored rows are read before the delete; this copy is what the Catch below inserts
        ' back when seeding fails.
        Dim table_Data_Enregistree As New DataTable
        CréerTableIdentiqueAccessAvecDonnées(table_Data_Enregistree, My.Settings.lblPathMDB, "ACCESS_DB_PASSWORD", TABLE_DETAILS, Filtre_Nettoyage)
        ' From this delete until the insert below, the four keys have no stored rows.
        SupprimerLignesTableAccess(My.Settings.lblPathMDB, "ACCESS_DB_PASSWORD", TABLE_DETAILS, Filtre_Nettoyage)
        ' *** On change le DataTable ***
        Dim table_Data As New DataTable
        table_Data.Dispose()
        table_Data.Clear()
        ' Schema-only table that collects the seed rows before the single insert.
        CréerTableIdentiqueAccess(table_Data, My.Settings.lblPathMDB, "ACCESS_DB_PASSWORD", TABLE_DETAILS)
        Dim table_Data_Enregistrements As New DataTable
        table_Data_Enregistrements.Dispose()
        table_Data_Enregistrements.Clear()
        Dim _filtre As String
        _filtre = "OBJ_CAHIER LIKE 'C2016' AND OBJ_LIASSE LIKE '" & Replace(_LIASSE, "'", "''") & "'"
        ' The catalogue rows for this liasse in cahier C2016 decide which codes get a detail row,
        ' with their description and level. An empty catalogue seeds nothing, and the bulk import
        ' then finds no row for any grid code.
        CréerTableIdentiqueAccessAvecDonnées(table_Data_Enregistrements, My.Settings.lblPathMDB, "ACCESS_DB_PASSWORD", "_000_LIASSE_ENREGISTREMENTS", _filtre)
        Dim DTRX As DataRow
        For i As Integer = 0 To table_Data_Enregistrements.Rows.Count - 1
            DTRX = table_Data_Enregistrements.Rows(i)
            DTR_DETAILS = table_Data.NewRow()
            DTR_DETAILS("DET_DOSSIER") = _DOSSIER
            DTR_DETAILS("DET_EXERCICE") = _EXERCICE
            DTR_DETAILS("DET_DECLAR_ID") = _DECLARATION_ID
            DTR_DETAILS("DET_LIASSE") = _LIASSE
            DTR_DETAILS("DET_CODE_ENREGISTREMENT") = DTRX("OBJ_CODE_ENREGISTREMENT")
            DTR_DETAILS("DET_LIBELLE_ENREGISTREMENT") = DTRX("OBJ_DESCRIPTION")
            DTR_DETAILS("DET_NIVEAU") = DTRX("OBJ_NIVEAU")
            ' All nine amounts start as the string "0", converted to the column types when stored,
            ' and all three sens columns as "VIDE".
            DTR_DETAILS("DET_BRUT_N") = "0"
            DTR_DETAILS("DET_AMORT_N") = "0"
            DTR_DETAILS("DET_NET_N") = "0"
            DTR_DETAILS("DET_BRUT_N_1") = "0"
            DTR_DETAILS("DET_AMORT_N_1") = "0"
            DTR_DETAILS("DET_NET_N_1") = "0"
            DTR_DETAILS("DET_BRUT_N_2") = "0"
            DTR_DETAILS("DET_AMORT_N_2") = "0"
            DTR_DETAILS("DET_NET_N_2") = "0"
            DTR_DETAILS("DET_CAHIER") = "C2016"
            DTR_DETAILS("DET_SENS_N") = "VIDE"
            DTR_DETAILS("DET_SENS_N_1") = "VIDE"
            DTR_DETAILS("DET_SENS_N_2") = "VIDE"
            Try
                ' A row that Add refuses is shown and left out of the seed; the loop goes on with
                ' the next catalogue row.
                table_Data.Rows.Add(DTR_DETAILS)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Next
        ' *** Et PUIS ON EXPORTE CA VERS LE _004_DETAILS_LIASSES ***
        Try
            InsertDataFromDataTable(table_Data, My.Settings.lblPathMDB, "ACCESS_DB_PASSWORD", TABLE_DETAILS)
        Catch
            InsertDataFromDataTable(table_Data_Enregistree, My.Settings.lblPathMDB, "ACCESS_DB_PASSWORD", TABLE_DETAILS)
            ' Throw rethrows the original exception after the stored rows are restored, so the
            ' bulk import's Catch still sees the failure and ends the import.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Edits, in memory only, the first row of the given table whose five keys match: Brut, Amort
    ''' and Net for N, Net for N-1, zero for the other N-1 and all N-2 amounts, C2016 as cahier and
    ''' the two sens values, with sens N-2 "VIDE". When no row matches, nothing changes and no error
    ''' is raised.
    ''' </summary>
    Private Sub REMPLIR_DETAIL_LIASSE_MODIFIER_NOUVELLE_METHODE(ByRef _DTT_LOC_DETAIL_LIASSES As DataTable, _DOSSIER As String, _EXERCICE As String, _DECLARATION_ID As String, _LIASSE As String, _CODE_ENREGISTREMENT As String, _BRUT_N As Double, _PROV_N As Double, _NET_N As Double, _NET_N_1 As Double, _SENSN As String, _SENSN_1 As String)
        ' Every key has its apostrophes doubled before it goes into the filter expression, so a
        ' code such as F'1 becomes 'F''1' and stays one literal.
        Dim DTRX_LOC() As DataRow = _DTT_LOC_DETAIL_LIASSES.Select(String.Format("DET_DOSSIER = '{0}' AND DET_EXERCICE = '{1}' AND DET_DECLAR_ID = '{2}' AND DET_LIASSE = '{3}' AND DET_CODE_ENREGISTREMENT = '{4}' ", Replace(_DOSSIER, "'", "''"), Replace(_EXERCICE, "'", "''"), Replace(_DECLARATION_ID, "'", "''"), Replace(_LIASSE, "'", "''"), Replace(_CODE_ENREGISTREMENT, "'", "''")))
        If DTRX_LOC.Length > 0 Then
            ' *** L'ENREGISTREMENT EXISTE DEJA ***
            Dim DTR_LOC As DataRow = DTRX_LOC(0)
            DTR_LOC("DET_BRUT_N") = _BRUT_N
            DTR_LOC("DET_AMORT_N") = _PROV_N
            DTR_LOC("DET_NET_N") = _NET_N
            DTR_LOC("DET_BRUT_N_1") = 0
            DTR_LOC("DET_AMORT_N_1") = 0
            DTR_LOC("DET_NET_N_1") = _NET_N_1
            DTR_LOC("DET_BRUT_N_2") = 0
            DTR_LOC("DET_AMORT_N_2") = 0
            DTR_LOC("DET_NET_N_2") = 0
            DTR_LOC("DET_CAHIER") = "C2016"
            DTR_LOC("DET_SENS_N") = _SENSN
            DTR_LOC("DET_SENS_N_1") = _SENSN_1
            DTR_LOC("DET_SENS_N_2") = "VIDE"
            ' AcceptChanges sets every row of the table back to Unchanged after each edit, keeping
            ' the new values as the rows' original ones.
            _DTT_LOC_DETAIL_LIASSES.AcceptChanges()
        End If
    End Sub

End Class
