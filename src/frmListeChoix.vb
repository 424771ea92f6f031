''' <summary>
''' Shows a filterable pick list in a grid and writes the chosen row back into the form that opened
''' it. The caller sets FORMULAIRE_DEMANDEUR and TABLE, and for the PARAMETRAGE mode also INITIALES,
''' before the form loads. The mode decides which DTS query runs, which column layout is applied and
''' which form receives the choice. Load binds the first list, and each change of txtFiltre reruns
''' the same query with the new text and binds again. SELECTIONNER_LIGNE, reached from Valider or a
''' double-click, copies cells out, closes this form and then updates the caller's status icons.
''' </summary>
Public Class frmListeChoix

    ''' <summary>
    ''' Mode key read by Load, txtFiltre_TextChanged and SELECTIONNER_LIGNE. "LIASSE", "BALANCE" and
    ''' "EF" list declarations, and "PARAMETRAGE" lists liasse codes. Any other value leaves the
    ''' grid unbound, so nothing can be selected.
    ''' </summary>
    Public FORMULAIRE_DEMANDEUR As String
    ''' <summary>
    ''' Only its first character is used, to choose the OBJ_LIASSE condition in PARAMETRAGE mode.
    ''' </summary>
    Public INITIALES As String
    ''' <summary>
    ''' Holds the latest query result; it is replaced on every filter change rather than filtered in
    ''' place.
    ''' </summary>
    Public DTS03 As DataSet
    ''' <summary>
    ''' Passed to DTS as the table name and also used as the grid's DataMember, so the returned
    ''' DataSet must hold a table of this name.
    ''' </summary>
    Public TABLE As String
    ''' <summary>
    ''' Whatever the caller sets, OPERATEUR_LIASSE and LIASSE are overwritten from INITIALES each
    ''' time the PARAMETRAGE list is queried.
    ''' </summary>
    Public OPERATEUR_LIASSE As String = Nothing
    Public LIASSE As String = ""

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmListeChoix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '"GESTION DES BOUTONS VALIDER ANNULER"
        Me.MdiParent = frmPrincipal
        Me.CenterToParent()
        Me.AcceptButton = Me.btnValider
        ' Escape closes the list through btnAnnuler_Click.
        Me.CancelButton = Me.btnAnnuler

        ' Load and txtFiltre_TextChanged run the same queries, so change both together or the
        ' first list and the filtered lists will disagree. Only Load sets the width and calls
        ' MISE_EN_FORME_GRILLEE.
        Select Case FORMULAIRE_DEMANDEUR
            Case "LIASSE", "BALANCE", "EF"
                ' The width is set before the column layout, which reads the grid's width for
                ' column 3.
                Me.Width = 500

                ' Rows are limited to the dossier and exercice held in My.Settings, plus the
                ' DECL_ID condition built from the filter text.
                DTS03 = DTS(My.Settings.lblPathMDB, TABLE, "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DECL_ID", "+=+", txtFiltre.Text)

                MISE_EN_FORME_GRILLEE(dtgvListeChoix)

                With dtgvListeChoix
                    .AutoGenerateColumns = True
                    .DataSource = DTS03
                    .DataMember = TABLE
                End With

                APPLIQUER_COLONNES_DECLARATIONS()
            Case "PARAMETRAGE"
                Me.Width = 500
                Dim TEXTE_FILTRE As String = txtFiltre.Text
                ' Worked example: INITIALES "45A" gives "4", so "<>" and "F6003" are passed for
                ' OBJ_LIASSE. Values starting with "2" or "3" both give "=" and "F6001".
                Dim FIRST_CHARACTER As String = Microsoft.VisualBasic.Left$(INITIALES, 1)
                Select Case FIRST_CHARACTER
                    Case "1"
                        OPERATEUR_LIASSE = "="
                        LIASSE = "F6002"
                    Case "2"
                        OPERATEUR_LIASSE = "="
                        LIASSE = "F6001"
                    Case "3"
                        OPERATEUR_LIASSE = "="
                        LIASSE = "F6001"
                    Case "4", "5"
                        OPERATEUR_LIASSE = "<>"
                        LIASSE = "F6003"
                    Case "6", "7"
                        OPERATEUR_LIASSE = "="
                        LIASSE = "F6003"
                    Case Else
                        ' An empty INITIALES or any unlisted first character passes Nothing as
                        ' both the operator and the value of the OBJ_LIASSE condition.
                        OPERATEUR_LIASSE = Nothing
                        LIASSE = Nothing
                End Select
                ' This numeric test follows the current culture. Text such as "1204" searches
                ' OBJ_CODE_ENREGISTREMENT.
                If Double.TryParse(TEXTE_FILTRE, Nothing) Then
                    ' The omitted arguments leave those optional DTS parameters at their defaults,
                    ' so the OBJ_AFFECTABLE = True condition must stay in this position.
                    DTS03 = DTS(My.Settings.lblPathMDB, TABLE, "OBJ_CAHIER", "=", "C2016", "OBJ_CODE_ENREGISTREMENT", "+=+", txtFiltre.Text, "OBJ_LIASSE", OPERATEUR_LIASSE, LIASSE, , , , , , , "OBJ_AFFECTABLE", "=", True)
                Else
                    If Microsoft.VisualBasic.Len(TEXTE_FILTRE) > 1 Then
                        Dim REST_CAR As String = Microsoft.VisualBasic.Right$(TEXTE_FILTRE, Microsoft.VisualBasic.Len(TEXTE_FILTRE) - 1)
                        Dim FIRST_CAR As String = Microsoft.VisualBasic.Left$(TEXTE_FILTRE, 1)
                        ' A capital F followed by a number, such as "F12", is treated as a code.
                        ' "Fonds" fails the numeric test on "onds" and falls through to the
                        ' description search below.
                        If FIRST_CAR = "F" And Microsoft.VisualBasic.Len(TEXTE_FILTRE) > 1 And Double.TryParse(REST_CAR, Nothing) = True Then
                            DTS03 = DTS(My.Settings.lblPathMDB, TABLE, "OBJ_CAHIER", "=", "C2016", "OBJ_CODE_ENREGISTREMENT", "+=+", txtFiltre.Text, "OBJ_LIASSE", OPERATEUR_LIASSE, LIASSE, , , , , , , "OBJ_AFFECTABLE", "=", True)
                        Else
                            DTS03 = DTS(My.Settings.lblPathMDB, TABLE, "OBJ_CAHIER", "=", "C2016", "OBJ_DESCRIPTION", "+=+", txtFiltre.Text, "OBJ_LIASSE", OPERATEUR_LIASSE, LIASSE, , , , , , , "OBJ_AFFECTABLE", "=", True)
                        End If
                    Else
                        ' Text of zero or one character, such as "" or "B", searches the code
                        ' field, not the description.
                        DTS03 = DTS(My.Settings.lblPathMDB, TABLE, "OBJ_CAHIER", "=", "C2016", "OBJ_CODE_ENREGISTREMENT", "+=+", txtFiltre.Text, "OBJ_LIASSE", OPERATEUR_LIASSE, LIASSE, , , , , , , "OBJ_AFFECTABLE", "=", True)
                    End If
                End If

                MISE_EN_FORME_GRILLEE(dtgvListeChoix)

                With dtgvListeChoix
                    .AutoGenerateColumns = True
                    .DataSource = DTS03
                    .DataMember = TABLE
                End With

                APPLIQUER_COLONNES_LIASSES()
        End Select

        '"GESTION DU DESIGN DES BOUTONS"
        For Each ctrl In Me.Controls
            ' Only the form's direct children are visited, so a button placed inside a panel or
            ' group box would not get this styling.
            If TypeOf (ctrl) Is Button Then
                MSF_BUTT_DEFAULT(ctrl)
            End If
        Next

        ' Only the two buttons get the hover handlers; the grid and the filter box are not wired.
        AddHandler btnValider.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAnnuler.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
    End Sub

    ''' <summary>
    ''' Column layout of the declarations list, applied after each binding, since binding again
    ''' generates the columns afresh.
    ''' </summary>
    Private Sub APPLIQUER_COLONNES_DECLARATIONS()
        ' These fixed indices assume the query returns at least 13 columns in this order, since
        ' Columns(n) throws on a shorter table.
        GESTION_COLONNES(dtgvListeChoix.Columns(0), False, "Dossier", 70, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(1), False, "Exercice", 70, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(2), True, "Décl. ID", 130, False)
        ' The Fill mode set at the end of this method then sizes column 3 to the space left by the
        ' other visible columns, 2 and 4.
        GESTION_COLONNES(dtgvListeChoix.Columns(3), True, "Type Acte", dtgvListeChoix.Width - 290, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(4), True, "Nature Acte", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(5), False, "Bal N Imp", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(6), False, "Bal N-1 Imp", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(7), False, "Bal N Affect", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(8), False, "Bal N-1 Affect", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(9), False, "Bal N-1 Vide", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(10), False, "Bal N-2 Vide", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(11), False, "Bal N-2 Imp", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(12), False, "Bal N-2 Affect", 80, False)

        ' Wrapping combined with AllCells row sizing lets long text in column 3 make the row
        ' taller instead of being cut off.
        dtgvListeChoix.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        dtgvListeChoix.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        dtgvListeChoix.AllowUserToResizeColumns = True
        dtgvListeChoix.Columns(3).AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    End Sub

    ''' <summary>
    ''' Column layout of the liasse codes list, applied after each binding.
    ''' </summary>
    Private Sub APPLIQUER_COLONNES_LIASSES()
        ' Expects at least 27 columns in this order; only column 2, the code, and column 3, the
        ' description, are shown.
        GESTION_COLONNES(dtgvListeChoix.Columns(0), False, "Cahier", 70, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(1), False, "Liasse", 70, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(2), True, "Code Liasse", 130, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(3), True, "Description", dtgvListeChoix.Width - 290, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(4), False, "Brut N", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(5), False, "Amort N", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(6), False, "Net N", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(7), False, "Net N-1", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(8), False, "Niveau", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(9), False, "Type", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(10), False, "Affectable", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(11), False, "OBJ_CALCULABLE", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(12), False, "OBJ_ORDRE", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(13), False, "OBJ_NB_MEMBRES", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(14), False, "OBJ_MEMBRE_01", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(15), False, "OBJ_MEMBRE_02", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(16), False, "OBJ_MEMBRE_03", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(17), False, "OBJ_MEMBRE_04", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(18), False, "OBJ_MEMBRE_05", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(19), False, "OBJ_MEMBRE_06", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(20), False, "OBJ_MEMBRE_07", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(21), False, "OBJ_MEMBRE_08", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(22), False, "OBJ_MEMBRE_09", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(23), False, "OBJ_MEMBRE_10", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(24), False, "OBJ_MEMBRE_11", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(25), False, "OBJ_MEMBRE_12", 80, False)
        GESTION_COLONNES(dtgvListeChoix.Columns(26), False, "OBJ_NOTE", 80, False)

        dtgvListeChoix.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        dtgvListeChoix.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        dtgvListeChoix.AllowUserToResizeColumns = True
        dtgvListeChoix.Columns(3).AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    End Sub

    ''' <summary>
    ''' Re-queries and rebinds on every keystroke, with no delay. Unlike Load, it neither resizes
    ''' the form nor calls MISE_EN_FORME_GRILLEE.
    ''' </summary>
    Private Sub txtFiltre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFiltre.TextChanged
        Select Case FORMULAIRE_DEMANDEUR
            Case "LIASSE", "BALANCE", "EF"
                DTS03 = DTS(My.Settings.lblPathMDB, TABLE, "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DECL_ID", "+=+", txtFiltre.Text)

                With dtgvListeChoix
                    .AutoGenerateColumns = True
                    .DataSource = DTS03
                    .DataMember = TABLE
                End With
                APPLIQUER_COLONNES_DECLARATIONS()

            Case "PARAMETRAGE"
                Dim TEXTE_FILTRE As String = txtFiltre.Text
                Dim FIRST_CHARACTER As String = Microsoft.VisualBasic.Left$(INITIALES, 1)
                ' Recomputed from INITIALES on every change, using the same mapping as Load.
                Select Case FIRST_CHARACTER
                    Case "1"
                        OPERATEUR_LIASSE = "="
                        LIASSE = "F6002"
                    Case "2"
                        OPERATEUR_LIASSE = "="
                        LIASSE = "F6001"
                    Case "3"
                        OPERATEUR_LIASSE = "="
                        LIASSE = "F6001"
                    Case "4", "5"
                        OPERATEUR_LIASSE = "<>"
                        LIASSE = "F6003"
                    Case "6", "7"
                        OPERATEUR_LIASSE = "="
                        LIASSE = "F6003"
                    Case Else
                        OPERATEUR_LIASSE = Nothing
                        LIASSE = Nothing
                End Select
                ' Same three-way choice as Load: numbers and F-codes search
                ' OBJ_CODE_ENREGISTREMENT, short text also searches the code, and any other longer
                ' text searches OBJ_DESCRIPTION.
                If Double.TryParse(TEXTE_FILTRE, Nothing) Then
                    DTS03 = DTS(My.Settings.lblPathMDB, TABLE, "OBJ_CAHIER", "=", "C2016", "OBJ_CODE_ENREGISTREMENT", "+=+", txtFiltre.Text, "OBJ_LIASSE", OPERATEUR_LIASSE, LIASSE, , , , , , , "OBJ_AFFECTABLE", "=", True)
                Else
                    If Microsoft.VisualBasic.Len(TEXTE_FILTRE) > 1 Then
                        Dim REST_CAR As String = Microsoft.VisualBasic.Right$(TEXTE_FILTRE, Microsoft.VisualBasic.Len(TEXTE_FILTRE) - 1)
                        Dim FIRST_CAR As String = Microsoft.VisualBasic.Left$(TEXTE_FILTRE, 1)
                        If FIRST_CAR = "F" And Microsoft.VisualBasic.Len(TEXTE_FILTRE) > 1 And Double.TryParse(REST_CAR, Nothing) = True Then
                            DTS03 = DTS(My.Settings.lblPathMDB, TABLE, "OBJ_CAHIER", "=", "C2016", "OBJ_CODE_ENREGISTREMENT", "+=+", txtFiltre.Text, "OBJ_LIASSE", OPERATEUR_LIASSE, LIASSE, , , , , , , "OBJ_AFFECTABLE", "=", True)
                        Else
                            DTS03 = DTS(My.Settings.lblPathMDB, TABLE, "OBJ_CAHIER", "=", "C2016", "OBJ_DESCRIPTION", "+=+", txtFiltre.Text, "OBJ_LIASSE", OPERATEUR_LIASSE, LIASSE, , , , , , , "OBJ_AFFECTABLE", "=", True)
                        End If
                    Else
                        DTS03 = DTS(My.Settings.lblPathMDB, TABLE, "OBJ_CAHIER", "=", "C2016", "OBJ_CODE_ENREGISTREMENT", "+=+", txtFiltre.Text, "OBJ_LIASSE", OPERATEUR_LIASSE, LIASSE, , , , , , , "OBJ_AFFECTABLE", "=", True)
                    End If
                End If

                With dtgvListeChoix
                    .AutoGenerateColumns = True
                    .DataSource = DTS03
                    .DataMember = TABLE
                End With
                APPLIQUER_COLONNES_LIASSES()
        End Select
    End Sub

    ''' <summary>
    ''' Copies the current row into the requesting form, reached through its default instance,
    ''' closes this list, and then marks the caller's field as valid.
    ''' </summary>
    Private Sub SELECTIONNER_LIGNE()

        ' With no current row, as in an empty grid, nothing is copied and the form stays open.
        If dtgvListeChoix.CurrentRow Is Nothing Then Exit Sub

        Dim i As Integer
        i = dtgvListeChoix.CurrentRow.Index

        Select Case FORMULAIRE_DEMANDEUR
            Case "LIASSE"
                ' Columns 2, 3 and 4 hold the declaration ID, type and nature, matching the layout
                ' in APPLIQUER_COLONNES_DECLARATIONS.
                frmLiasse.txtNumDéclar.Text = dtgvListeChoix.Item(2, i).Value
                frmLiasse.cmbTypeDépôt.Text = dtgvListeChoix.Item(3, i).Value
                frmLiasse.cmbNatureDépôt.Text = dtgvListeChoix.Item(4, i).Value

            Case "BALANCE"
                frmTraitBalances.txtNumDéclar.Text = dtgvListeChoix.Item(2, i).Value
                frmTraitBalances.cmbTypeDépôt.Text = dtgvListeChoix.Item(3, i).Value
                frmTraitBalances.cmbNatureDépôt.Text = dtgvListeChoix.Item(4, i).Value

            Case "EF"
                frmElaborationEF.txtNumDéclar.Text = dtgvListeChoix.Item(2, i).Value
                frmElaborationEF.cmbTypeDépôt.Text = dtgvListeChoix.Item(3, i).Value
                frmElaborationEF.cmbNatureDépôt.Text = dtgvListeChoix.Item(4, i).Value

            Case "PARAMETRAGE"
                ' In this mode only columns 2 and 3, the code and its description, go back to the
                ' caller.
                frmParamétrage.txtLiasseDétails.Text = dtgvListeChoix.Item(2, i).Value
                frmParamétrage.txtDésignationLiasse.Text = dtgvListeChoix.Item(3, i).Value

        End Select

        ' Values are copied before Close. The icon updates below still run, since they touch the
        ' other forms rather than this one.
        Me.Close()

        ' EF has no status icons here, so in that mode only the fields change.
        Select Case FORMULAIRE_DEMANDEUR
            Case "LIASSE"
                frmLiasse.picDeclarationError.Visible = False
                frmLiasse.picDeclarationGood.Visible = True
            Case "BALANCE"
                frmTraitBalances.picDeclarationError.Visible = False
                frmTraitBalances.picDeclarationGood.Visible = True
            Case "PARAMETRAGE"
                frmParamétrage.picCodeLiasseError.Visible = False
                frmParamétrage.picCodeLiasseGood.Visible = True
        End Select


    End Sub

    ''' <summary>
    ''' A double-click anywhere on the grid selects the current row, once the grid has finished
    ''' its double-click, since the selection closes the form.
    ''' </summary>
    Private Sub dtgvListeChoix_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgvListeChoix.DoubleClick
        ' The posted call checks CurrentRow itself, so a double-click that leaves no current row
        ' does nothing.
        Me.BeginInvoke(New MethodInvoker(AddressOf SELECTIONNER_LIGNE))

    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click

        ' An empty grid shows the declarations hint whatever the mode, and the form stays open.
        If dtgvListeChoix.Rows.Count < 1 Then
            MsgBox("Allez au menu 'Initialisation => Gestion des Déclarations' et créez votre première déclaration de cet exercice.", vbOKOnly + vbInformation)
            Exit Sub
        Else
            If dtgvListeChoix.CurrentRow.Index = -1 Then
                Exit Sub
            Else
                ' Re-checks for a current row before copying.
                SELECTIONNER_LIGNE()
            End If
        End If
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        ' Closes without writing anything back, so the requesting form keeps its previous values
        ' and icons.
        Me.Close()
    End Sub
End Class
