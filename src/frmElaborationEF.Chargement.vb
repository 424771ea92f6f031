' Loads and edits the EF screen for the current dossier. On load it makes sure a
' complementary-info record exists, fills the form fields and the decimal settings, and fills the
' notes and principles grids for the declaration number in txtNumDéclar. It then styles the
' buttons and wires their hover handlers. Any change to txtNumDéclar reloads both grids and the
' next principle number. Queries and rows pass through shared SQL_, DTS_, DTT_ and DTR_ variables,
' so each load overwrites what the previous one left there. A duplication routine copies one
' declaration's notes into another, clearing the destination first and showing progress on a
' ProgressBar.
Imports System.Data.OleDb

Partial Public Class frmElaborationEF
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmElaborationEF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MdiParent = frmPrincipal
        ' Places the child at the top-left corner of the parent's client area.
        Top = 0
        Left = 0

        ' Tests d'intégrités
        If IC_TABLE_VIDE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier) = True Then
            IC_CREER_ENREGISTREMENT_VIERGE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier)
        End If

        IC_REMPLIR_LES_CHAMPS(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, txtCapital, txtRégime, txtEffectif, txtCrééLe, txtActivitéLe, txtDescriptionMemo, txtReferentielMemo, txtBasesMemo, picIMG1, txtIMG1légende, chkIMG1Ignorer, picIMG2, txtIMG2légende, chkIMG2Ignorer)
        ' These three reloads depend on whatever txtNumDéclar holds at load time, and
        ' txtNumDéclar_TextChanged repeats them whenever the number changes.
        REMPLIR_GRILLE_LISTE_PRINCIPES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, dtgvListePrincipes)
        txtidNote.Text = PROCHAIN_NUM_PRINCIPE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text)
        REMPLIR_GRILLE_LISTE_NOTES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, dtgvNotes)
        REMPLIR_DECIMAUX(My.Settings.lblPathMDB, My.Settings.lblCodeDossier) 'EF
        MSF_GRILLE_PRINCIPES()
        MSF_GRILLE_NOTES()
        ' Starts the principle level selector at level 1.
        cmbNiveauPrinicpe.Text = "1"

        ' MSF_BUTT_DEFAULT is applied once per button here, before the hover handlers below are
        ' attached.
        MSF_BUTT_DEFAULT(btnApercuEF) 'EF
        MSF_BUTT_DEFAULT(btnIMG1) 'EF
        MSF_BUTT_DEFAULT(btnIMG2) 'EF
        MSF_BUTT_DEFAULT(btnModifier) 'EF
        MSF_BUTT_DEFAULT(btnDupliquerRef) 'EF
        MSF_BUTT_DEFAULT(btnDupliquerBases) 'EF
        MSF_BUTT_DEFAULT(btnDupliquerPrincipes) 'EF

        ' Principes comptables
        MSF_BUTT_DEFAULT(btnDupliquerBases) 'EF

        ' EF 3 - Bilan
        MSF_BUTT_DEFAULT(btnEnregistrerPrincipe)
        MSF_BUTT_DEFAULT(btnEnregistrer23)

        'EF5-Notes
        MSF_BUTT_DEFAULT(btnEnregistrerNotes4)
        MSF_BUTT_DEFAULT(btnProposerNotes4)
        MSF_BUTT_DEFAULT(btnIMG1Notes4)
        MSF_BUTT_DEFAULT(btnIMG2Notes4)

        ' EF6-Divers
        MSF_BUTT_DEFAULT(btnEnregistrerCommeModèle)

        'MiseenFormeBouton
        AddHandler btnEnregistrerCommeModèle.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        ' AddHandler adds a new subscription each time it runs, so a second run of Load would make
        ' each hover handler fire twice per event.
        AddHandler btnEnregistrerCommeModèle.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE

        ' Each pair routes a button's MouseMove and MouseLeave to the shared
        ' ALL_CONTROLS_MOUSE_MOVE and ALL_CONTROLS_MOUSE_LEAVE handlers.
        AddHandler btnApercuEF.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnApercuEF.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnIMG1.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnIMG1.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnIMG2.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnIMG2.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnModifier.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnModifier.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnDupliquerRef.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnDupliquerRef.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnDupliquerBases.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnDupliquerBases.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnDupliquerPrincipes.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnDupliquerPrincipes.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnEnregistrerPrincipe.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnEnregistrerPrincipe.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnEnregistrer23.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnEnregistrer23.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnEnregistrerNotes4.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnEnregistrerNotes4.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnProposerNotes4.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnProposerNotes4.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnIMG1Notes4.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnIMG1Notes4.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnIMGPrincipes.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnIMGPrincipes.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnIMG2Notes4.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnIMG2Notes4.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnEnregistrerPréférences.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnEnregistrerPréférences.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
    End Sub


    ''' <summary>
    ''' Fills the controls passed in from the first _007_INFOS_COMPLEM row whose IC_STE_ID matches
    ''' the dossier. Each field is assigned on its own, so a missing or unconvertible value affects
    ''' only its own control. The loaded set, table and row stay in the shared _007_INFOS_COMPLEM
    ''' variables.
    ''' </summary>
    Private Sub IC_REMPLIR_LES_CHAMPS(ByVal _PATH As String, ByVal _DOSSIER As String, ByVal _IC_STE_CAPITAL As TextBox, ByVal _IC_STE_REGIME As TextBox, ByVal _IC_STE_EFFECTIF_MOYEN As TextBox, ByVal _IC_STE_CREE_LE As TextBox, ByVal _IC_STE_ACTIVITE_LE As TextBox, ByVal _IC_STE_DESCRIPTION_TEXTE As TextBox, ByVal _IC_STE_REFERENTIEL_TEXTE As TextBox, ByVal _IC_STE_BASES_MESURES As TextBox, ByVal _IC_STE_IMG1_IMG As PictureBox, ByVal _IC_STE_IMG1_LEGEND As TextBox, ByVal _IC_STE_IMG1_SUPPRIMER As CheckBox, ByVal _IC_STE_IMG2_IMG As PictureBox, ByVal _IC_STE_IMG2_LEGEND As TextBox, ByVal _IC_STE_IMG2_SUPPRIMER As CheckBox)

        ' Single quotes in the dossier code are doubled so that a code such as an
        ' apostrophe-bearing name stays inside the SQL string literal.
        SQL_007_INFOS_COMPLEM = " SELECT _007_INFOS_COMPLEM.* FROM _007_INFOS_COMPLEM WHERE IC_STE_ID LIKE '" & Replace(_DOSSIER, "'", "''") & "'"

        DTS_007_INFOS_COMPLEM = DTS_SQL_PERSONNALISE(_PATH, SQL_007_INFOS_COMPLEM, TABLE_007_INFOS_COMPLEM)
        DTT_007_INFOS_COMPLEM = DTS_007_INFOS_COMPLEM.Tables(TABLE_007_INFOS_COMPLEM)
        ' Only the first matching row is used, and an empty result throws here, which is why Load
        ' creates a blank record beforehand.
        DTR_007_INFOS_COMPLEM = DTT_007_INFOS_COMPLEM.Rows(0)

        'InfosComplémentaires
        Try : _IC_STE_CAPITAL.Text = DTR_007_INFOS_COMPLEM.Item("IC_STE_CAPITAL") : Catch ex As Exception : End Try
        Try : _IC_STE_REGIME.Text = DTR_007_INFOS_COMPLEM.Item("IC_STE_REGIME") : Catch ex As Exception : End Try
        Try : _IC_STE_EFFECTIF_MOYEN.Text = DTR_007_INFOS_COMPLEM.Item("IC_STE_EFFECTIF_MOYEN") : Catch ex As Exception : End Try
        Try : _IC_STE_CREE_LE.Text = DTR_007_INFOS_COMPLEM.Item("IC_STE_CREE_LE") : Catch ex As Exception : End Try
        Try : _IC_STE_ACTIVITE_LE.Text = DTR_007_INFOS_COMPLEM.Item("IC_STE_ACTIVITE_LE") : Catch ex As Exception : End Try
        Try : _IC_STE_DESCRIPTION_TEXTE.Text = DTR_007_INFOS_COMPLEM.Item("IC_STE_DESCRIPTION_TEXTE") : Catch ex As Exception : End Try
        Try : _IC_STE_REFERENTIEL_TEXTE.Text = DTR_007_INFOS_COMPLEM.Item("IC_STE_REFERENTIEL_TEXTE") : Catch ex As Exception : End Try
        Try : _IC_STE_BASES_MESURES.Text = DTR_007_INFOS_COMPLEM.Item("IC_STE_BASES_MESURES") : Catch ex As Exception : End Try
        ' If StreamToImage fails on a null or unreadable value, the PictureBox keeps its current
        ' image.
        Try : _IC_STE_IMG1_IMG.Image = StreamToImage(DTR_007_INFOS_COMPLEM.Item("IC_STE_IMG1_IMG")) : Catch ex As Exception : End Try
        Try : _IC_STE_IMG1_LEGEND.Text = DTR_007_INFOS_COMPLEM.Item("IC_STE_IMG1_LEGEND") : Catch ex As Exception : End Try
        ' Checked needs a Boolean, so a DBNull flag throws and the checkbox keeps its current
        ' state.
        Try : _IC_STE_IMG1_SUPPRIMER.Checked = DTR_007_INFOS_COMPLEM.Item("IC_STE_IMG1_SUPPRIMER") : Catch ex As Exception : End Try
        Try : _IC_STE_IMG2_IMG.Image = StreamToImage(DTR_007_INFOS_COMPLEM.Item("IC_STE_IMG2_IMG")) : Catch ex As Exception : End Try
        Try : _IC_STE_IMG2_LEGEND.Text = DTR_007_INFOS_COMPLEM.Item("IC_STE_IMG2_LEGEND") : Catch ex As Exception : End Try
        Try : _IC_STE_IMG2_SUPPRIMER.Checked = DTR_007_INFOS_COMPLEM.Item("IC_STE_IMG2_SUPPRIMER") : Catch ex As Exception : End Try

    End Sub

    ''' <summary>
    ''' Configures the shared frmListeChoix instance with the declarations table, the "EF" requester
    ''' tag and the current number as the filter, then shows it modelessly, so this handler returns
    ''' at once.
    ''' </summary>
    Private Sub btnRechercheDéclar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRechercheDéclar.Click
        frmListeChoix.TABLE = TABLE_003_DECLARATIONS
        frmListeChoix.FORMULAIRE_DEMANDEUR = "EF"
        frmListeChoix.txtFiltre.Text = txtNumDéclar.Text
        frmListeChoix.Show()
    End Sub

    ''' <summary>
    ''' Fires on every text change, including each keystroke. Each change runs four database reads
    ''' in a fixed order: the other two fields, the notes grid, the principles grid, then the next
    ''' principle number.
    ''' </summary>
    Private Sub txtNumDéclar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumDéclar.TextChanged
        METTRE_A_JOUR_LES_DEUX_AUTRES_CHAMPS(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text)
        REMPLIR_GRILLE_LISTE_NOTES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, dtgvNotes)
        REMPLIR_GRILLE_LISTE_PRINCIPES(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text, dtgvListePrincipes)
        txtidNote.Text = PROCHAIN_NUM_PRINCIPE(My.Settings.lblPathMDB, My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, txtNumDéclar.Text)
    End Sub

    ''' <summary>
    ''' Reads the dossier's _001_SOCIETES row into the decimals, hide-variation, hide-N-1 and
    ''' statement-type controls.
    ''' </summary>
    Private Sub REMPLIR_DECIMAUX(ByVal _PATH As String, ByVal _DOSSIER As String)
        SQL_001_SOCIETES = " SELECT _001_SOCIETES.* FROM _001_SOCIETES WHERE STE_ID LIKE '" & Replace(_DOSSIER, "'", "''") & "'"
        DTS_001_SOCIETES = ConnexionBDD.DTS_SQL_PERSONNALISE(_PATH, SQL_001_SOCIETES, TABLE_001_SOCIETES)
        DTT_001_SOCIETES = DTS_001_SOCIETES.Tables(TABLE_001_SOCIETES)
        Try
            DTR_001_SOCIETES = DTT_001_SOCIETES.Rows(0)
            cmbNombreDécimales.Text = DTR_001_SOCIETES("STE_DECIMAUX")
            chkMasquerColonneVariation.Checked = DTR_001_SOCIETES("STE_NOTE_ECART_MASQUE")
            chkMasquerN_1.Checked = DTR_001_SOCIETES("STE_NOTE_N_1_MASQUEE")
            cmbNatureEF.Text = DTR_001_SOCIETES("STE_TYPE_ETATS")
        Catch ex As Exception
        End Try
    End Sub

#Region "Util - Dupliquer EF du modèle"
    ''' <summary>
    ''' Loads the destination declaration's notes into the shared DTS and DTT_007_DECLAR_NOTES
    ''' variables. Its Boolean result decides whether DUPLIQUER_NOTES_007_DECLAR_NOTES_DE_D000
    ''' copies anything.
    ''' </summary>
    Private Function TABLE_NOTES_DECLAR_VIDE(ByVal _PATH As String, ByVal _DOSSIER As String, ByVal _EXERCICE As String, ByVal _DECLARATION As String) As Boolean
        ' _007_DECLAR_NOTES
        TABLE_NOTES_DECLAR_VIDE = False
        SQL_007_DECLAR_NOTES = " SELECT _007_DECLAR_NOTES.* FROM _007_DECLAR_NOTES WHERE DEC_NOTE_STE_ID LIKE '" & Replace(_DOSSIER, "'", "''") & "' AND DEC_NOTE_EXERC LIKE '" & Replace(_EXERCICE, "'", "''") & "' AND DEC_NOTE_DECL LIKE '" & Replace(_DECLARATION, "'", "''") & "'"
        DTS_007_DECLAR_NOTES = DTS_SQL_PERSONNALISE(_PATH, SQL_007_DECLAR_NOTES, TABLE_007_DECLAR_NOTES)
        DTT_007_DECLAR_NOTES = DTS_007_DECLAR_NOTES.Tables(TABLE_007_DECLAR_NOTES)

        If DTT_007_DECLAR_NOTES.Rows.Count < 23 Then TABLE_NOTES_DECLAR_VIDE = True Else TABLE_NOTES_DECLAR_VIDE = True ' Si moins de 23 (22 pour l'instant + 1 pour prochain numéro) notes alors on nettoie et on repart à zéro
    End Function

    ''' <summary>
    ''' Copies the notes of a source dossier, exercise and declaration into a destination
    ''' declaration. It runs in this order: a gate check on the destination, loading the source, an
    ''' empty-source check, clearing the destination, then one insert per source row.
    ''' </summary>
    Public Sub DUPLIQUER_NOTES_007_DECLAR_NOTES_DE_D000(ByVal _PATH As String, ByVal _DOSSIER_SOURCE As String, ByVal _EXERCICE_SOURCE As String, ByVal _DECLARATION_SOURCE As String, ByVal _DOSSIER_DEST As String, ByVal _EXERCICE_DEST As String, ByVal _DECLARATION_DEST As String, ByVal PROGRESSB As ProgressBar)
        If TABLE_NOTES_DECLAR_VIDE(_PATH, _DOSSIER_DEST, _EXERCICE_DEST, _DECLARATION_DEST) = True Then

            '_007_DECLAR_NOTES
            SQL_007_DECLAR_NOTES_SOURCE = " SELECT _007_DECLAR_NOTES.* FROM _007_DECLAR_NOTES WHERE DEC_NOTE_STE_ID LIKE '" & Replace(_DOSSIER_SOURCE, "'", "''") & "' AND DEC_NOTE_EXERC LIKE '" & Replace(_EXERCICE_SOURCE, "'", "''") & "' AND DEC_NOTE_DECL LIKE '" & Replace(_DECLARATION_SOURCE, "'", "''") & "'"
            DTS_007_DECLAR_NOTES_SOURCE = DTS_SQL_PERSONNALISE(_PATH, SQL_007_DECLAR_NOTES_SOURCE, TABLE_007_DECLAR_NOTES)
            DTT_007_DECLAR_NOTES_SOURCE = DTS_007_DECLAR_NOTES_SOURCE.Tables(TABLE_007_DECLAR_NOTES)

            ' This check comes before the deletion, so an empty model leaves the destination's
            ' existing notes in place.
            If DTT_007_DECLAR_NOTES_SOURCE.Rows.Count < 1 Then
                MsgBox("Ce modèle ne contient pas de données.")
                Exit Sub
            End If

            ' on supprime ce qu'il y avait avant de dupliquer depuis modèle
            SUPPRIMER_ENREGISTREMENT_DE_DATASET(_PATH, TABLE_007_DECLAR_NOTES, "DEC_NOTE_STE_ID", "=", _DOSSIER_DEST, "DEC_NOTE_EXERC", "=", _EXERCICE_DEST, "DEC_NOTE_DECL", "=", _DECLARATION_DEST, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)

            For ligne = 0 To (DTT_007_DECLAR_NOTES_SOURCE.Rows.Count - 1)
                ' The progress value is the percentage of rows done. With 22 rows, row 0 gives
                ' 100/22 ≈ 4.55, which becomes 5 when converted to Integer, and the last row gives
                ' 100. Refresh repaints the bar while the loop holds the UI thread. The Try
                ' discards any value the bar rejects.
                Try : PROGRESSB.Value = ((ligne + 1) * 100) / (DTT_007_DECLAR_NOTES_SOURCE.Rows.Count) : PROGRESSB.Refresh() : Catch ex As Exception : End Try
                DTR_007_DECLAR_NOTES_SOURCE = DTT_007_DECLAR_NOTES_SOURCE.Rows(ligne)

                ' The destination set is reloaded on every pass, so each new row comes from a
                ' freshly loaded table. After the last pass, the shared variables hold the
                ' destination as it was before the final add.
                SQL_007_DECLAR_NOTES = " SELECT _007_DECLAR_NOTES.* FROM _007_DECLAR_NOTES WHERE DEC_NOTE_STE_ID LIKE '" & Replace(_DOSSIER_DEST, "'", "''") & "' AND DEC_NOTE_EXERC LIKE '" & Replace(_EXERCICE_DEST, "'", "''") & "' AND DEC_NOTE_DECL LIKE '" & Replace(_DECLARATION_DEST, "'", "''") & "'"
                DTS_007_DECLAR_NOTES = DTS_SQL_PERSONNALISE(_PATH, SQL_007_DECLAR_NOTES, TABLE_007_DECLAR_NOTES)
                DTT_007_DECLAR_NOTES = DTS_007_DECLAR_NOTES.Tables(TABLE_007_DECLAR_NOTES)

                DTR_007_DECLAR_NOTES = DTT_007_DECLAR_NOTES.NewRow
                ' The three key columns take the destination values, so the copied note belongs to
                ' the destination declaration rather than the model.
                DTR_007_DECLAR_NOTES.Item("DEC_NOTE_STE_ID") = _DOSSIER_DEST
                DTR_007_DECLAR_NOTES.Item("DEC_NOTE_EXERC") = _EXERCICE_DEST
                DTR_007_DECLAR_NOTES.Item("DEC_NOTE_DECL") = _DECLARATION_DEST

                ' Only the note id, the before and after texts and the two image flags are copied
                ' from the source. All other columns keep the defaults NewRow gives them.
                DTR_007_DECLAR_NOTES.Item("DEC_NOTE_NOTE_ID") = DTR_007_DECLAR_NOTES_SOURCE.Item("DEC_NOTE_NOTE_ID")
                DTR_007_DECLAR_NOTES.Item("DEC_NOTE_TXT_BEFORE") = DTR_007_DECLAR_NOTES_SOURCE.Item("DEC_NOTE_TXT_BEFORE")
                DTR_007_DECLAR_NOTES.Item("DEC_NOTE_TXT_AFTER") = DTR_007_DECLAR_NOTES_SOURCE.Item("DEC_NOTE_TXT_AFTER")
                DTR_007_DECLAR_NOTES.Item("DEC_NOTE_IMG1_SUPPRIMER") = DTR_007_DECLAR_NOTES_SOURCE.Item("DEC_NOTE_IMG1_SUPPRIMER")
                DTR_007_DECLAR_NOTES.Item("DEC_NOTE_IMG2_SUPPRIMER") = DTR_007_DECLAR_NOTES_SOURCE.Item("DEC_NOTE_IMG2_SUPPRIMER")

                ' on copie les données du modèles dans le dossier en cours de création de doc
                AJOUTER_ENREGISTREMENT_A_DATASET(DTR_007_DECLAR_NOTES, DTS_007_DECLAR_NOTES, DTT_007_DECLAR_NOTES, _PATH, TABLE_007_DECLAR_NOTES)

            Next
        End If
    End Sub
#End Region

End Class
