' Partial form class that edits the "principes" paragraphs and the note-4 texts of the current
' declaration, keyed by the dossier and exercise from My.Settings and the declaration number in
' txtNumDéclar. Grids list the records, and double-clicks or context menus copy a row's column-3
' id into txtidNote or txtiDNote4. Their TextChanged handlers then reload the edit fields for that
' id, so any code that assigns those text boxes also reloads the fields. Save, duplicate, delete
' and sleep actions write through shared helpers and then refill the grid. The duplicate buttons
' go through frmSourceProposition when _007_MODELES has more than one record, and otherwise copy
' directly from fixed source arguments.
Partial Public Class frmElaborationEF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A model count of 0 or 1 takes the direct-copy branch. Above 1, the choice is handed to
    ''' frmSourceProposition with THEME "REFERENTIEL" and the declaration number, and this handler
    ''' returns without refreshing anything.
    ''' </summary>
    Private Sub btnDupliquerRef_Click(sender As Object, e As EventArgs) Handles btnDupliquerRef.Click
        If NOMBRE_ENREGISTREMENTS(My.Settings.lblPathMDB, "_007_MODELES") > 1 Then

            frmSourceProposition.THEME = "REFERENTIEL"
            frmSourceProposition.NUM_DECLARATION = txtNumDéclar.Text
            frmSourceProposition.Show()
            Exit Sub
        Else

            ' Of the three booleans, only the first is True here. The bases button passes False,
            ' True, False and the principles button passes False, False, True, so those flags are
            ' what tell the three duplications apart.
            DUPLIQUER_REFERENTIEL_BASES_DE_DOSSIER(My.Settings.lblPathMDB, "D000", "2019", "DECL-2019-01", My.Settings.lblCodeDossier,
            My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, True, False, False, Nothing, "DOSSIER")

            ' The grid is refilled before the next number is assigned. Assigning txtidNote fires
            ' txtidNote_TextChanged, which reloads the edit fields, but only when the new text
            ' differs from the old.
            REMPLIR_GRILLE_LISTE_PRINCIPES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, dtgvListePrincipes)
            txtidNote.Text = PROCHAIN_NUM_PRINCIPE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text)

        End If

    End Sub

    ''' <summary>
    ''' Only the Image property is cleared. ImageLocation, which the browse buttons set, is left as
    ''' it was.
    ''' </summary>
    Private Sub VIDER_IMAGE(ByVal IMG As PictureBox)
        IMG.Image = Nothing
    End Sub

    Private Sub btnIMG1Vider_Click(sender As Object, e As EventArgs) Handles btnIMG1Vider.Click
        VIDER_IMAGE(picIMG1)
    End Sub

    Private Sub btnIMG2Vider_Click(sender As Object, e As EventArgs) Handles btnIMG2Vider.Click
        VIDER_IMAGE(picIMG2)
    End Sub

    ''' <summary>
    ''' Same branching as btnDupliquerRef_Click but with THEME "BASES_MESURES" and the second
    ''' duplication flag set. The suffix _1 is only the handler's name; it is wired to
    ''' btnDupliquerBases.Click.
    ''' </summary>
    Private Sub btnDupliquerBases_Click_1(sender As Object, e As EventArgs) Handles btnDupliquerBases.Click
        If NOMBRE_ENREGISTREMENTS(My.Settings.lblPathMDB, "_007_MODELES") > 1 Then

            frmSourceProposition.THEME = "BASES_MESURES"
            frmSourceProposition.NUM_DECLARATION = txtNumDéclar.Text
            frmSourceProposition.Show()
            Exit Sub
        Else
            'On est dans le cas où il n'existe qu'un seul modèle, donc qui est totalement vide, donc amorçage du processus
            DUPLIQUER_REFERENTIEL_BASES_DE_DOSSIER(My.Settings.lblPathMDB, "D000", "2019", "DECL-2019-01", My.Settings.lblCodeDossier,
                                                   My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, False, True, False, Nothing, "DOSSIER")

            REMPLIR_GRILLE_LISTE_PRINCIPES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, dtgvListePrincipes)
            txtidNote.Text = PROCHAIN_NUM_PRINCIPE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text)
        End If

    End Sub

    ''' <summary>
    ''' Each keypress is passed to SAISIE_DOUBLE together with the text box it concerns.
    ''' </summary>
    Private Sub txtCapital_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCapital.KeyPress
        SAISIE_DOUBLE(sender, e, txtCapital)
    End Sub

    ''' <summary>
    ''' Column indexes are fixed, so the table loaded by REMPLIR_GRILLE_LISTE_PRINCIPES must keep
    ''' this order and have at least twelve columns; otherwise .Columns(11) throws. Columns 0–2 hold
    ''' the dossier, exercise and declaration keys and are hidden. Column 3 is the id that the
    ''' double-click, edit, delete and sleep handlers read.
    ''' </summary>
    Private Sub MSF_GRILLE_PRINCIPES()
        With dtgvListePrincipes
            MISE_EN_FORME_GRILLEE(dtgvListePrincipes)
            GESTION_COLONNES(.Columns(0), False, "Dossier", 70, False, 1)
            GESTION_COLONNES(.Columns(1), False, "Exercice", 70, False, 1)
            GESTION_COLONNES(.Columns(2), False, "Déclaration ID", 70, False, 1)
            GESTION_COLONNES(.Columns(3), True, "iD", 40, False, 1)
            GESTION_COLONNES(.Columns(4), True, "Num.", 40, False, 1)
            GESTION_COLONNES(.Columns(5), True, "Titre", 100, False, 1)
            GESTION_COLONNES(.Columns(6), True, "Texte", 300, False, 1)
            GESTION_COLONNES(.Columns(7), True, "Niveau", 50, False, 1)
            GESTION_COLONNES(.Columns(8), False, "Img", 70, False, 1)
            GESTION_COLONNES(.Columns(9), False, "Légende", 70, False, 1)
            GESTION_COLONNES(.Columns(10), False, "Supprimer", 50, False, 1)
            GESTION_COLONNES(.Columns(11), False, "Sommeil", 50, False, 1)
            ' With wrapping on and rows sized on all cells, each row grows to fit its text. Column
            ' 6 takes the leftover width.
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            .AllowUserToResizeColumns = True
            .Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .RowsDefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        End With
    End Sub

    ''' <summary>
    ''' Same layout scheme as the principles grid, with column 3 read by dtgvNotes_DoubleClick and
    ''' ToolStripMenuItem1_Click. Columns 9–11 reuse the headers of columns 6–8 and all six stay
    ''' hidden.
    ''' </summary>
    Private Sub MSF_GRILLE_NOTES()
        With dtgvNotes
            MISE_EN_FORME_GRILLEE(dtgvNotes)
            GESTION_COLONNES(.Columns(0), False, "Dossier", 70, False, 1)
            GESTION_COLONNES(.Columns(1), False, "Exercice", 70, False, 1)
            GESTION_COLONNES(.Columns(2), False, "Déclaration ID", 70, False, 1)
            GESTION_COLONNES(.Columns(3), True, "iD", 40, False, 1)
            GESTION_COLONNES(.Columns(4), True, "Texte Avant", 200, False, 1)
            GESTION_COLONNES(.Columns(5), True, "Texte Après", 200, False, 1)
            GESTION_COLONNES(.Columns(6), False, "Img", 70, False, 1)
            GESTION_COLONNES(.Columns(7), False, "Légende", 70, False, 1)
            GESTION_COLONNES(.Columns(8), False, "Supprimer", 50, False, 1)
            GESTION_COLONNES(.Columns(9), False, "Img", 70, False, 1)
            GESTION_COLONNES(.Columns(10), False, "Légende", 70, False, 1)
            GESTION_COLONNES(.Columns(11), False, "Supprimer", 50, False, 1)
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            .AllowUserToResizeColumns = True
            .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .RowsDefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        End With
    End Sub

    ''' <summary>
    ''' Runs on every change of txtidNote, including programmatic ones such as the empty string set
    ''' after sleep or reactivation. Each change reloads every principle control for the new id.
    ''' </summary>
    Private Sub txtidNote_TextChanged(sender As Object, e As EventArgs) Handles txtidNote.TextChanged
        METTRE_A_JOUR_CHAMPS_PRINCIPE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, txtidNote.Text,
                                  txtNumPrincipe, txtTitrePrincipe, txtTextePrincipe, cmbNiveauPrinicpe, picPrincipeIMG,
                                  txtIMGPrincipeLegend, chkIMGPrincipeSupprimer, chkSommeilPrincipe)
    End Sub

#Region "PARTIE POUR LES NOTES 2 & 3"

    ''' <summary>
    ''' Validation runs first, so a principle with both title and text empty is never written.
    ''' NOUVELLE_BASE picks "AJT" (add) or "MOD" (modify). Both branches then move txtidNote to the
    ''' next number and refill the grid.
    ''' </summary>
    Private Sub btnEnregistrerPrincipe_Click(sender As Object, e As EventArgs) Handles btnEnregistrerPrincipe.Click
        If Not PRINCIPE_VALIDE(txtTitrePrincipe, txtTextePrincipe) Then
            MsgBox("Vous devrez remplir au moins l'un des champs 'Titre' et 'Texte'", MsgBoxStyle.Information)
            Exit Sub
        End If


        If NOUVELLE_BASE Then
            AJOUTER_OU_MODIFIER_NOTE_PRINCIPE("AJT", My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, txtidNote.Text,
                                          txtNumPrincipe, txtTitrePrincipe, txtTextePrincipe, cmbNiveauPrinicpe, picPrincipeIMG,
                                          txtIMGPrincipeLegend, chkIMGPrincipeSupprimer, chkSommeilPrincipe)
            ' The next number is assigned before the grid refill here, the reverse of the
            ' duplicate handlers. The TextChanged reload therefore reads the new id before the
            ' grid is redrawn.
            txtidNote.Text = PROCHAIN_NUM_PRINCIPE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text)
            REMPLIR_GRILLE_LISTE_PRINCIPES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, dtgvListePrincipes)
        Else
            AJOUTER_OU_MODIFIER_NOTE_PRINCIPE("MOD", My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, txtidNote.Text,
                                          txtNumPrincipe, txtTitrePrincipe, txtTextePrincipe, cmbNiveauPrinicpe, picPrincipeIMG,
                                          txtIMGPrincipeLegend, chkIMGPrincipeSupprimer, chkSommeilPrincipe)
            txtidNote.Text = PROCHAIN_NUM_PRINCIPE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text)
            REMPLIR_GRILLE_LISTE_PRINCIPES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, dtgvListePrincipes)
        End If
    End Sub

    Private Sub btnIMGPrincipes_Click(sender As Object, e As EventArgs) Handles btnIMGPrincipes.Click
        ' FileName is reset first because the dialog's result is not checked. A cancel then leaves
        ' FileName as Nothing and the picture unchanged, instead of reapplying the previous
        ' selection.
        OpenFileDialog1.FileName = Nothing
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> Nothing Then
            ' Setting ImageLocation makes the PictureBox load the chosen file path.
            picPrincipeIMG.ImageLocation = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' THEME "PRINICPES_ET_BASES" is passed to frmSourceProposition exactly as spelled here.
    ''' </summary>
    Private Sub btnDupliquerPrincipes_Click(sender As Object, e As EventArgs) Handles btnDupliquerPrincipes.Click

        If NOMBRE_ENREGISTREMENTS(My.Settings.lblPathMDB, "_007_MODELES") > 1 Then

            frmSourceProposition.THEME = "PRINICPES_ET_BASES"
            frmSourceProposition.NUM_DECLARATION = txtNumDéclar.Text
            frmSourceProposition.Show()
            Exit Sub
        Else

            Dim reponse As MsgBoxResult
            ' Confirmation is asked only on the direct-copy path. On "No" nothing is duplicated,
            ' but the grid and next number are still refreshed.
            reponse = MsgBox("Si vous avez rédigé des paragraphes, ils seront tous remplacés." & vbNewLine & "Êtes-vous sûrs de vouloir continuer.",
                         MsgBoxStyle.YesNo)
            If reponse = MsgBoxResult.Yes Then
                DUPLIQUER_REFERENTIEL_BASES_DE_DOSSIER(My.Settings.lblPathMDB, "D000", "2019", "DECL-2019-01", My.Settings.lblCodeDossier,
                                                       My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, False, False, True, Nothing, "DOSSIER")

            End If

            REMPLIR_GRILLE_LISTE_PRINCIPES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, dtgvListePrincipes)
            txtidNote.Text = PROCHAIN_NUM_PRINCIPE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text)
        End If

    End Sub

    Private Sub btnEnregistrer23_Click(sender As Object, e As EventArgs) Handles btnEnregistrer23.Click

        ' The notes 2 & 3 save is delegated to btnModifier_Click with Nothing for sender and e, so
        ' that handler must not use either argument.
        Call btnModifier_Click(Nothing, Nothing)

    End Sub

    Private Sub dtgvListePrincipes_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtgvListePrincipes.DoubleClick

        Try

            ' The empty Catch swallows failures such as CurrentRow being Nothing on an empty grid,
            ' or CStr failing on a DBNull id, and leaves txtidNote unchanged.
            txtidNote.Text = CStr(dtgvListePrincipes.Item(3, dtgvListePrincipes.CurrentRow.Index).Value)

        Catch

        End Try

    End Sub

    Private Sub dtgvNotes_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtgvNotes.DoubleClick

        Try
            ' Same pattern for the notes grid. Assigning txtiDNote4 triggers
            ' txtiDNote4_TextChanged.
            txtiDNote4.Text = CStr(dtgvNotes.Item(3, dtgvNotes.CurrentRow.Index).Value)
        Catch

        End Try

    End Sub

#End Region

#Region "PARTIE NOTE 4"

    Private Sub txtiDNote4_TextChanged(sender As Object, e As EventArgs) Handles txtiDNote4.TextChanged
        ' Reloads the note-4 texts, both image/legend/ignore triples and the title for the id now
        ' in txtiDNote4.
        METTRE_A_JOUR_CHAMPS_NOTES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, txtiDNote4.Text,
                                  txtTexteNote4Before, txtTexteNote4After, picIMG1Notes4, txtLegendIMG1Tab4, chkIgnorerIMG1Tab4, picIMG2Notes4, txtLegendIMG2Tab4, chkIgnorerIMG2Tab4,
                                  txtTitreNote4)
    End Sub

    ''' <summary>
    ''' The result is the NOTE_TITRE of the single matching _000_ID_NOTES row. Zero or several
    ''' matches both return "". Single quotes are doubled before the id is placed in the SQL. The
    ''' query, dataset, table and row are stored in shared SQL_/DTS_/DTT_/DTR_000_ID_NOTES
    ''' variables, which this call overwrites.
    ''' </summary>
    Public Function REMPLIR_LIBELLE_NOTE(ByVal _PATH As String, ByVal _ID_NOTE As String) As String

        REMPLIR_LIBELLE_NOTE = ""
        SQL_000_ID_NOTES = " SELECT _000_ID_NOTES.*  FROM _000_ID_NOTES  WHERE NOTE_ID LIKE '" & Replace(_ID_NOTE, "'", "''") & "'"
        DTS_000_ID_NOTES = DTS_SQL_PERSONNALISE(_PATH, SQL_000_ID_NOTES, TABLE_000_ID_NOTES)
        DTT_000_ID_NOTES = DTS_000_ID_NOTES.Tables(TABLE_000_ID_NOTES)
        If DTT_000_ID_NOTES.Rows.Count = 1 Then
            DTR_000_ID_NOTES = DTT_000_ID_NOTES.Rows(0)
            ' Item returns an Object, which is converted to String by the assignment to the
            ' function result.
            REMPLIR_LIBELLE_NOTE = DTR_000_ID_NOTES.Item("NOTE_TITRE")
            Exit Function
        Else
            REMPLIR_LIBELLE_NOTE = ""
            Exit Function
        End If
    End Function

    Private Sub btnIMG1Notes4_Click(sender As Object, e As EventArgs) Handles btnIMG1Notes4.Click
        ' Same FileName reset as btnIMGPrincipes_Click. Here it fills the first note-4 picture.
        OpenFileDialog1.FileName = Nothing
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> Nothing Then
            picIMG1Notes4.ImageLocation = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnIMG2Notes4_Click(sender As Object, e As EventArgs) Handles btnIMG2Notes4.Click
        ' Same pattern for the second note-4 picture.
        OpenFileDialog1.FileName = Nothing
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> Nothing Then
            picIMG2Notes4.ImageLocation = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnEnregistrerNotes4_Click(sender As Object, e As EventArgs) Handles btnEnregistrerNotes4.Click
        ' No emptiness check is made before saving, unlike the principle save. Whatever the
        ' controls hold is written for the id in txtiDNote4.
        MODIFIER_UNE_NOTE4(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, txtiDNote4.Text,
                           txtTexteNote4Before, txtTexteNote4After, picIMG1Notes4, txtLegendIMG1Tab4, chkIgnorerIMG1Tab4,
                           picIMG2Notes4, txtLegendIMG2Tab4, chkIgnorerIMG2Tab4,
                           txtTitreNote4)
    End Sub

#End Region

#Region "BOUTON POUR LES IMAGES"
    Private Sub btnIMGPrincipeVider_Click(sender As Object, e As EventArgs) Handles btnIMGPrincipeVider.Click
        VIDER_IMAGE(picPrincipeIMG)
    End Sub


    Private Sub btnIMG1Notes4Vider_Click(sender As Object, e As EventArgs) Handles btnIMG1Notes4Vider.Click
        VIDER_IMAGE(picIMG1Notes4)
    End Sub

    Private Sub btnIMG2Notes4Vider_Click(sender As Object, e As EventArgs) Handles btnIMG2Notes4Vider.Click
        VIDER_IMAGE(picIMG2Notes4)
    End Sub
#End Region

    Private Sub cntxtGEditer_Click(sender As Object, e As EventArgs) Handles cntxtGEditer.Click
        If dtgvListePrincipes.SelectedRows.Count < 1 Then Exit Sub
        ' A selected row is required, but the id is read from the row index held in
        ' mouseLocationPrincipes, which can differ from the selected row.
        Dim idLigne As Integer = mouseLocationPrincipes.RowIndex
        txtidNote.Text = CStr(dtgvListePrincipes.Item(3, idLigne).Value)
    End Sub

    Private Sub btnProposerNotes4_Click(sender As Object, e As EventArgs) Handles btnProposerNotes4.Click
        ' THEME "HABILLAGE_NOTES". The direct path copies notes with
        ' DUPLIQUER_NOTES_007_DECLAR_NOTES_DE_D000 rather than the referential routine, and
        ' refills dtgvNotes, not the principles grid.
        If NOMBRE_ENREGISTREMENTS(My.Settings.lblPathMDB, "_007_MODELES") > 1 Then

            frmSourceProposition.THEME = "HABILLAGE_NOTES"
            frmSourceProposition.NUM_DECLARATION = txtNumDéclar.Text
            frmSourceProposition.Show()
            Exit Sub
        Else
            Dim reponse As MsgBoxResult
            reponse = MsgBox("Si vous avez rédigé des paragraphes, ils seront tous remplacés." & vbNewLine & "Êtes-vous sûrs de vouloir continuer.",
                         MsgBoxStyle.YesNo)
            If reponse = MsgBoxResult.Yes Then
                DUPLIQUER_NOTES_007_DECLAR_NOTES_DE_D000(My.Settings.lblPathMDB, "D000", "2019", "DECL-2019-01", My.Settings.lblCodeDossier,
                                                         My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, Nothing)
            Else

            End If
            ' The refill runs whether the user answered Yes or No.
            REMPLIR_GRILLE_LISTE_NOTES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, dtgvNotes)
        End If

    End Sub

    Private Sub cntxtGSupprimer_Click(sender As Object, e As EventArgs) Handles cntxtGSupprimer.Click
        Dim reponse As MsgBoxResult
        reponse = MsgBox("Vous risquez de supprimer les paragraphes que vous avez déjà saisis." & vbNewLine & "Êtes-vous sûrs de vouloir continuer.",
                         MsgBoxStyle.YesNo)

        If reponse = MsgBoxResult.Yes Then

            ' Iterates the selection from last to first. Hidden rows are skipped even when
            ' selected.
            For i As Integer = dtgvListePrincipes.SelectedRows.Count - 1 To 0 Step -1
                If dtgvListePrincipes.SelectedRows(i).Visible = True Then
                    Dim rang As Integer = dtgvListePrincipes.SelectedRows(i).Index 'rang <> 0 When Multiligne
                    Dim noteID As String = CStr(dtgvListePrincipes.Item(3, rang).Value)

                    ' Each deletion is keyed on four equalities: dossier, exercise, declaration
                    ' number and the row's column-3 id. For example, two selected rows with ids 4
                    ' and 7 give two calls that differ only in the last value.
                    SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, TABLE_007_NOTES_PRINCIP,
                        "NOTE_PRIN_STE", "=", My.Settings.lblCodeDossier,
                        "NOTE_PRIN_EXE", "=", My.Settings.lblExercice_En_Cours,
                        "NOTE_PRIN_DEC", "=", txtNumDéclar.Text,
                        "NOTE_PRIN_ID", "=", noteID,
                        Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
                End If

            Next
        End If
        ' The grid is refilled even when the user answers No.
        REMPLIR_GRILLE_LISTE_PRINCIPES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, dtgvListePrincipes)

    End Sub

    Private Sub SélectionnerToutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SélectionnerToutToolStripMenuItem.Click
        Try
            ' MultiSelect is switched on and stays on after this handler.
            dtgvListePrincipes.MultiSelect = True
            For Each ligne As DataGridViewRow In dtgvListePrincipes.Rows
                ligne.Selected = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        If dtgvNotes.SelectedRows.Count < 1 Then Exit Sub
        ' Mirrors cntxtGEditer_Click for the notes grid, but wraps the read in a Try that swallows
        ' failures.
        Dim idLigne As Integer = mouseLocationNotes.RowIndex

        Try
            txtiDNote4.Text = CStr(dtgvNotes.Item(3, idLigne).Value)
        Catch

        End Try

    End Sub

    Private Function PRINCIPE_VALIDE(ByVal _TITRE As TextBox, ByVal _TEXTE As TextBox) As Boolean
        'On considère qu'un principe est "valide" si au moins l'un des champs n'est pas vide
        PRINCIPE_VALIDE = False
        ' Only exact empty strings count as empty. Title "" with text "x" gives True, both ""
        ' gives False, and a title of spaces gives True.
        If _TITRE.Text = "" And _TEXTE.Text = "" Then
            PRINCIPE_VALIDE = False
        Else
            PRINCIPE_VALIDE = True
        End If
    End Function

    Private Sub MettreEnSommeilToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MettreEnSommeilToolStripMenuItem.Click

        For i As Integer = dtgvListePrincipes.SelectedRows.Count - 1 To 0 Step -1
            If dtgvListePrincipes.SelectedRows(i).Visible = True Then
                Dim rang As Integer = dtgvListePrincipes.SelectedRows(i).Index 'rang <> 0 When Multiligne
                Dim noteID As String = CStr(dtgvListePrincipes.Item(3, rang).Value)

                ' The final True marks each selected principle as sleeping.
                ' RécativerLaSélectionToolStripMenuItem_Click passes False for the same rows.
                METTRE_EN_SOMMEIL_PRINCIPE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, noteID, True)
            End If
        Next
        REMPLIR_GRILLE_LISTE_PRINCIPES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, dtgvListePrincipes)
        ' Clearing txtidNote fires txtidNote_TextChanged with an empty id, which reloads the edit
        ' fields for that empty id.
        txtidNote.Text = ""

    End Sub

    Private Sub RécativerLaSélectionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RécativerLaSélectionToolStripMenuItem.Click
        For i As Integer = dtgvListePrincipes.SelectedRows.Count - 1 To 0 Step -1
            If dtgvListePrincipes.SelectedRows(i).Visible = True Then
                Dim rang As Integer = dtgvListePrincipes.SelectedRows(i).Index 'rang <> 0 When Multiligne
                Dim noteID As String = CStr(dtgvListePrincipes.Item(3, rang).Value)

                ' Same loop as the sleep handler with False, which reactivates the selected
                ' principles.
                METTRE_EN_SOMMEIL_PRINCIPE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, noteID, False)
            End If
        Next
        REMPLIR_GRILLE_LISTE_PRINCIPES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, dtgvListePrincipes)
        txtidNote.Text = ""
    End Sub


End Class
