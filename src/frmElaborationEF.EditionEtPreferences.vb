' Extends the elaboration form with the text-box context menu, the image context menu and the
' saving of company display preferences. Each listed text box that gains focus is stored in
' _TEXTBOX_SOURCE_CONTROL, and the Cut, Copy, Paste and Select All items then act on that stored
' box through four small wrappers. Database edits follow one pattern: build a SELECT into a
' form-level string, load it with ConnexionBDD.DTS_SQL_PERSONNALISE, change a row and send it back
' with MODIFIER_ENREGISTREMENT_A_DATASET. The SQL, dataset, table and row fields are shared with
' the rest of the form, so each call here overwrites whatever they held before.
Partial Public Class frmElaborationEF
    Inherits System.Windows.Forms.Form

    'deuxieme partie du code contennant des fonctions destines à gerer le menu contextuel
    '////////////////////////////////////////////////////////////////////////////////////

    'Début du code

    Private Sub SELECTIONNER_TOUT(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.SelectAll()
    End Sub
    Private Sub COLLER(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.Paste()
    End Sub
    Private Sub COUPER(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.Cut()
    End Sub
    Private Sub COPIER(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.Copy()
    End Sub

    Private Sub CollerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollerToolStripMenuItem.Click
        ' The menu acts on the last text box that received focus, not on the control under the
        ' mouse, so a box missing from the GotFocus handler list below is never targeted.
        COLLER(_TEXTBOX_SOURCE_CONTROL)
    End Sub
    Private Sub SélectionnerToutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SélectionnerToutToolStripMenuItem1.Click
        SELECTIONNER_TOUT(_TEXTBOX_SOURCE_CONTROL)
    End Sub
    Private Sub CouperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouperToolStripMenuItem.Click
        COUPER(_TEXTBOX_SOURCE_CONTROL)
    End Sub
    Private Sub CopierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopierToolStripMenuItem.Click
        COPIER(_TEXTBOX_SOURCE_CONTROL)

    End Sub
    ''' <summary>
    ''' Only these eleven boxes update the menu target; adding a new editable box to the menu means
    ''' adding its GotFocus event here.
    ''' </summary>
    Private Sub AnyTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRégime.GotFocus, txtEffectif.GotFocus, txtBasesMemo.GotFocus, txtDescriptionMemo.GotFocus, txtReferentielMemo.GotFocus, txtTextePrincipe.GotFocus, txtTexteNote4After.GotFocus, txtTexteNote4Before.GotFocus, txtTitreNote4.GotFocus, txtCrééLe.GotFocus, txtActivitéLe.GotFocus
        _TEXTBOX_SOURCE_CONTROL = sender
    End Sub

    ''' <summary>
    ''' Sets or clears the NOTE_PRIN_SOMMEIL flag of one accounting principle, found by company,
    ''' exercise, declaration and principle id.
    ''' </summary>
    Private Sub METTRE_EN_SOMMEIL_PRINCIPE(ByVal _PATH As String, _
                                          ByVal _DOSSIER As String, _
                                          ByVal _EXERCICE As String, _
                                          ByVal _DECLARATION As String, _
                                          ByVal _ID_PRINCIPE As String, _
                                          ByVal _SOMMEIL As Boolean)
        '----------------- PRINCIPE COMPTABLE --------------------------
        SQL_007_NOTES_PRINCIP = " SELECT _007_NOTES_PRINCIP.* FROM _007_NOTES_PRINCIP " & _
                                "WHERE NOTE_PRIN_STE" & _
                                " LIKE '" & Replace(_DOSSIER, "'", "''") & "'" & _
                                " AND NOTE_PRIN_EXE" & _
                                " LIKE '" & Replace(_EXERCICE, "'", "''") & "'" & _
                                " AND NOTE_PRIN_DEC" & _
                                " LIKE '" & Replace(_DECLARATION, "'", "''") & "'" & _
                                " AND NOTE_PRIN_ID" & _
                                " LIKE '" & Replace(_ID_PRINCIPE, "'", "''") & "'"
        DTS_007_NOTES_PRINCIP = ConnexionBDD.DTS_SQL_PERSONNALISE(_PATH, SQL_007_NOTES_PRINCIP, TABLE_007_NOTES_PRINCIP)
        ''Définition de la table du dataset
        DTT_007_NOTES_PRINCIP = DTS_007_NOTES_PRINCIP.Tables(TABLE_007_NOTES_PRINCIP)

        ' The update runs only when exactly one row matches; with no match or several matches
        ' nothing is written and no message is shown.
        If DTT_007_NOTES_PRINCIP.Rows.Count = 1 Then
            DTR_007_NOTES_PRINCIP = DTT_007_NOTES_PRINCIP.Rows(0)
            DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_SOMMEIL") = _SOMMEIL
            ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(DTR_007_NOTES_PRINCIP, _
                                                           DTS_007_NOTES_PRINCIP, _
                                                           DTT_007_NOTES_PRINCIP, _
                                                           _PATH, _
                                                           TABLE_007_NOTES_PRINCIP)

        End If

    End Sub

    Private Sub btnEnregistrerCommeModèle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnregistrerCommeModèle.Click
        ' The declaration number must be set before Show so the model form has it when it opens.
        frmEnregistrerModèle.DECLARATION_ID = txtNumDéclar.Text
        frmEnregistrerModèle.Show()

    End Sub

    Private Sub btnEnregistrerPréférences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnregistrerPréférences.Click
        ' The database path and company code come from application settings, while the four
        ' preferences are read straight from the controls at click time.
        ENREGISTRER_NOMBRE_DECIMAUX(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, cmbNombreDécimales.Text, chkMasquerN_1.Checked, chkMasquerColonneVariation.Checked, cmbNatureEF.Text)

    End Sub

    ''' <summary>
    ''' Writes the display preferences of the current company: decimal count as typed text, the
    ''' hide-N-1 and hide-variation flags, and the statement nature.
    ''' </summary>
    Private Sub ENREGISTRER_NOMBRE_DECIMAUX(ByVal _PATH As String, _
                                            ByVal _DOSSIER As String, _
                                            ByVal _DECIMAUX As String, _
                                            ByVal _MASQUER_N_1 As Boolean, _
                                            ByVal _MASQUER_ECART As Boolean, _
                                            ByVal _NATURE_EF As String)

        '----------------- SOCIETE --------------------------
        SQL_001_SOCIETES = " SELECT _001_SOCIETES.* FROM _001_SOCIETES " & _
                           "WHERE STE_ID LIKE '" & Replace(_DOSSIER, "'", "''") & "'"

        DTS_001_SOCIETES = ConnexionBDD.DTS_SQL_PERSONNALISE(_PATH, SQL_001_SOCIETES, TABLE_001_SOCIETES)
        ''Définition de la table du dataset
        DTT_001_SOCIETES = DTS_001_SOCIETES.Tables(TABLE_001_SOCIETES)

        ' Rows.Item(0) throws when no company matches. The Catch shows that and any save error in
        ' a message box, and the preferences are left unsaved. With several matches only the first
        ' row is updated.
        Try
            DTR_001_SOCIETES = DTT_001_SOCIETES.Rows.Item(0)
            DTR_001_SOCIETES.Item("STE_DECIMAUX") = _DECIMAUX
            DTR_001_SOCIETES.Item("STE_NOTE_N_1_MASQUEE") = _MASQUER_N_1
            DTR_001_SOCIETES.Item("STE_NOTE_ECART_MASQUE") = _MASQUER_ECART
            DTR_001_SOCIETES.Item("STE_TYPE_ETATS") = _NATURE_EF

            ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(DTR_001_SOCIETES, _
                                                           DTS_001_SOCIETES, _
                                                           DTT_001_SOCIETES, _
                                                           _PATH, _
                                                           TABLE_001_SOCIETES)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Hiding the N-1 column also hides the variation column, since checking this box forces the
    ''' other one on.
    ''' </summary>
    Private Sub chkMasquerN_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMasquerN_1.CheckedChanged
        If chkMasquerN_1.Checked = True Then
            chkMasquerColonneVariation.Checked = True
        End If
    End Sub

    Private Sub chkMasquerColonneVariation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMasquerColonneVariation.CheckedChanged
        ' Keeps the rule above: while N-1 is hidden, any attempt to uncheck the variation box
        ' re-checks it at once, so it can only be cleared after N-1 is unchecked.
        If chkMasquerN_1.Checked = True Then
            chkMasquerColonneVariation.Checked = True
        End If
    End Sub

    Private Sub DétacherLimageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DétacherLimageToolStripMenuItem.Click
        ' The image menu targets the control it was opened on, taken from the context menu's
        ' SourceControl, not from _PICTURE_BOX_FOCUS.
        Call VIDER_IMAGE(cntxtMnuImages.SourceControl)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Call JOINDRE_IMAGE(cntxtMnuImages.SourceControl)
    End Sub

    ''' <summary>
    ''' Records the last of these five picture boxes that took focus in a form-level field,
    ''' separately from the image menu's own source control.
    ''' </summary>
    Private Sub Any_Picture_Box_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrincipeIMG.GotFocus, picIMG1Notes4.GotFocus, picIMG2Notes4.GotFocus, picIMG1.GotFocus, picIMG2.GotFocus
        _PICTURE_BOX_FOCUS = sender
    End Sub

    'fin du code


    '******************* BDD **********************

End Class
