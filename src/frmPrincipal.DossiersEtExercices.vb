' Manages the dossier and fiscal-year ("exercice") menus of the main MDI form. Selecting a row in
' the beneficiary grid stores that dossier's code and name in My.Settings and enables the working
' menus. It then loads the dossier's exercices from the database into up to fifteen fixed menu
' items, making the last one loaded current; if there are none, it opens the exercice creation
' form instead. Clicking an exercice item checks it, unchecks the others, stores its caption as
' the current exercice and rebuilds the window title. The CheckedChanged handlers here close every
' open MDI child whenever their item's check state flips, and closing the dossier clears the
' stored code and name and disables the menus again.
Option Strict Off
Option Explicit On
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ' Variables globales uniquement utilisables 
    '  dans frmPrincipal

    Friend WithEvents mnuFiAProposDossier As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below attach to these menu items.
    ''' </summary>
    Friend WithEvents mnuFiFermer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInitialisations As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTraitements As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRestitutions As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separator between the fixed File entries and the exercice list; it is only made visible once
    ''' at least one exercice row has been loaded.
    ''' </summary>
    Friend WithEvents mnuFeSéparator As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The exercice entries form a fixed pool of fifteen items, indexed by position rather than
    ''' created at run time, so a dossier can show at most fifteen exercices.
    ''' </summary>
    Friend WithEvents menuFeExercice01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice02 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Switches the application to the dossier on the grid's current row. It stores the code and
    ''' name, unlocks the menus, closes the picker form, then repopulates the exercice menu from
    ''' _002_EXERCICES. It has no Handles clause, so it only runs where it is attached to an event
    ''' explicitly.
    ''' </summary>
    Private Sub Sélectionner_Ligne_Grille(ByVal sender As Object, ByVal e As System.EventArgs)
        ' VIDAGE DE LA LISTE DES EXERCICES
        menuFeExercice01.Visible = False
        ' Only Visible is reset for the fifteen items; their Text and Checked values stay as they
        ' were until the loop below overwrites the ones it uses.
        menuFeExercice02.Visible = False
        menuFeExercice03.Visible = False
        menuFeExercice04.Visible = False
        menuFeExercice05.Visible = False
        menuFeExercice06.Visible = False
        menuFeExercice07.Visible = False
        menuFeExercice08.Visible = False
        menuFeExercice09.Visible = False
        menuFeExercice10.Visible = False
        menuFeExercice11.Visible = False
        menuFeExercice12.Visible = False
        menuFeExercice13.Visible = False
        menuFeExercice14.Visible = False
        menuFeExercice15.Visible = False

        ' Déclarations
        Dim intLigneCourante As Integer
        ' Holds the result of the DTS query; only its _002_EXERCICES table is read.
        Dim dtsResultat As DataSet
        Dim DTT_EXERCICES As DataTable
        Dim intLigne As Integer

        ' Récuperation n° de la ligne sélectionnée
        intLigneCourante = dtgvBénéficiaires.CurrentRow.Index
        ' Numéro de dossier choisi
        My.Settings.lblCodeDossier = CStr(dtgvBénéficiaires.Item(0, intLigneCourante).Value)
        ' Grid columns 0 and 1 of the current row are taken as the dossier code and name. They are
        ' written to My.Settings, where the title lines and the DTS query below read them back.
        My.Settings.lblRaisonDossier = CStr(dtgvBénéficiaires.Item(1, intLigneCourante).Value)
        ' Modifier le titre de la forme
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier

        ' The vertical toolstrip and the dossier menus stay disabled until a dossier is chosen,
        ' and mnuFiFermer_Click disables them again.
        ToolStripVert.Enabled = True

        mnuInitialisations.Enabled = True
        mnuTraitements.Enabled = True
        mnuFinanciers.Enabled = True
        mnuRestitutions.Enabled = True
        mnuFiFermer.Enabled = True
        mnuFiAProposDossier.Enabled = True

        ' The dossier has been picked, so the beneficiary selection form is closed through its
        ' default instance.
        frmListeChoixBénéficiaires.Close()


        ' Queries _002_EXERCICES for rows whose EXE_DOSSIER equals the selected dossier code,
        ' using the database path kept in settings; the remaining arguments are passed as Nothing
        ' or False.
        dtsResultat = DTS(My.Settings.lblPathMDB, "_002_EXERCICES", "EXE_DOSSIER", "=", My.Settings.lblCodeDossier, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
        ' The table is looked up by the same name passed to DTS, so both strings must stay
        ' identical or DTT_EXERCICES comes back as Nothing.
        DTT_EXERCICES = dtsResultat.Tables("_002_EXERCICES")


        ' Count is never negative, so this branch and the ElseIf below cover every case.
        If DTT_EXERCICES.Rows.Count > 0 Then
            'Chargement des exercices dans le menu contextuel si le DataSet contient un exercice au moins
            For intLigne = 0 To DTT_EXERCICES.Rows.Count - 1 ' Selon le dossier sélectionné
                ' Set again on each pass, which has the same effect as setting it once.
                mnuFeSéparator.Visible = True
                ' Row index i fills item i+1 and unchecks item i. Only the last row processed ends
                ' up checked and current. With three rows, item 01 is checked, then 02 replaces
                ' it, then 03, so lblExercice_En_Cours and the title end with the third row's
                ' EXE_EXERCICE. Rows from index 15 on match no Case and are ignored.
                Select Case intLigne
                    Case 0
                        ' With Option Strict Off, the Object value from the DataRow is converted
                        ' to String implicitly when assigned to Text.
                        menuFeExercice01.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice01.Visible = True
                        menuFeExercice01.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        ' The title is rebuilt on every row, and the last write leaves "title -
                        ' code - name - exercice".
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 1
                        menuFeExercice02.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice02.Visible = True
                        ' Unchecking the previous item raises its CheckedChanged event, and for
                        ' the items handled in this file that closes every open MDI child.
                        menuFeExercice01.Checked = False
                        menuFeExercice02.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 2
                        menuFeExercice03.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice03.Visible = True
                        menuFeExercice02.Checked = False
                        menuFeExercice03.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 3
                        menuFeExercice04.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice04.Visible = True
                        menuFeExercice03.Checked = False
                        menuFeExercice04.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 4
                        menuFeExercice05.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice05.Visible = True
                        menuFeExercice04.Checked = False
                        menuFeExercice05.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 5
                        menuFeExercice06.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice06.Visible = True
                        menuFeExercice05.Checked = False
                        menuFeExercice06.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 6
                        menuFeExercice07.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice07.Visible = True
                        menuFeExercice06.Checked = False
                        menuFeExercice07.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 7
                        menuFeExercice08.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice08.Visible = True
                        menuFeExercice07.Checked = False
                        menuFeExercice08.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 8
                        menuFeExercice09.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice09.Visible = True
                        menuFeExercice08.Checked = False
                        menuFeExercice09.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 9
                        menuFeExercice10.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice10.Visible = True
                        menuFeExercice09.Checked = False
                        menuFeExercice10.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 10
                        menuFeExercice11.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice11.Visible = True
                        menuFeExercice10.Checked = False
                        menuFeExercice11.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 11
                        menuFeExercice12.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice12.Visible = True
                        menuFeExercice11.Checked = False
                        menuFeExercice12.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 12
                        menuFeExercice13.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice13.Visible = True
                        menuFeExercice12.Checked = False
                        menuFeExercice13.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 13
                        menuFeExercice14.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice14.Visible = True
                        menuFeExercice13.Checked = False
                        menuFeExercice14.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                    Case 14
                        menuFeExercice15.Text = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        menuFeExercice15.Visible = True
                        menuFeExercice14.Checked = False
                        menuFeExercice15.Checked = True
                        My.Settings.lblExercice_En_Cours = DTT_EXERCICES.Rows(intLigne)("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
                End Select
            Next
        ElseIf DTT_EXERCICES.Rows.Count = 0 Then ' Sinon, afficher la fiche de création d'exercices
            ' A dossier without any exercice only keeps Initialisations open, so processing menus
            ' cannot run without a current exercice.
            mnuTraitements.Enabled = False
            mnuFinanciers.Enabled = False
            mnuRestitutions.Enabled = False
            ' Shown non-modally, so execution continues straight to the call below.
            frmExercices.Show()
        End If
        ' Runs after both branches, once the settings and menus already reflect the newly selected
        ' dossier.
        ANNULER_TOUS_LES_ACCES()
    End Sub

    ''' <summary>
    ''' One handler serves both the File menu entry and the toolbar button, so both open the same
    ''' form in creation mode.
    ''' </summary>
    Private Sub mnuFiNouveauDossier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiNouveauDossier.Click, tlstrpBtnNouveauDossier.Click
        ' The mode string is assigned to the default instance before Show, so it is already in
        ' place when the form is displayed.
        frmAPropos.FORM_CREA_MODIF = "CREA"
        frmAPropos.Show()
    End Sub

    ''' <summary>
    ''' Public, so it can also be called directly and not only from the menu click.
    ''' </summary>
    Public Sub mnuFiFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiFermer.Click
        ' Only the code and name are cleared; lblExercice_En_Cours keeps its last value until a
        ' new dossier is selected.
        My.Settings.lblCodeDossier = ""
        My.Settings.lblRaisonDossier = ""
        Me.Text = My.Application.Info.Title.Trim

        ' Reverses the enabling done on row selection. mnuFiFermer and mnuFiAProposDossier are not
        ' disabled here.
        ToolStripVert.Enabled = False

        ' mnuFinanciers is disabled along with the three menus declared above; the exercice items
        ' are left as they are.
        mnuInitialisations.Enabled = False
        mnuTraitements.Enabled = False
        mnuFinanciers.Enabled = False
        mnuRestitutions.Enabled = False

        Dim childForm As Form

        ' MdiChildren returns an array, so closing forms inside the loop does not disturb the
        ' enumeration.
        For Each childForm In Me.MdiChildren
            childForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' Fires on both checking and unchecking, so moving the check from one exercice to another
    ''' closes the children once per item that changes.
    ''' </summary>
    Private Sub menuFeExercice15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice15.CheckedChanged
        'Fermer tout formulaire ouvert avant de changer d'exercice
        Dim childForm As Form
        For Each childForm In Me.MdiChildren
            childForm.Close()
        Next
    End Sub
    ''' <summary>
    ''' Makes this item the current exercice. Checking it first fires CheckedChanged, which closes
    ''' open children. Its caption is then saved as the current exercice, the title is rebuilt, and
    ''' the other fourteen items are cleared so only one stays checked.
    ''' </summary>
    Private Sub menuFeExercice15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice15.Click
        ' If the item is already checked, the stored exercice is left unchanged and only the title
        ' and the other items are refreshed.
        If menuFeExercice15.Checked = False Then
            menuFeExercice15.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice15.Text
        End If
        ' Uses the settings value, which equals this item's caption when the branch above ran.
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        ' Each item whose state actually changes here raises its own CheckedChanged event, so the
        ' order of these lines has no effect on the result.
        menuFeExercice01.Checked = False
        menuFeExercice02.Checked = False
        menuFeExercice03.Checked = False
        menuFeExercice04.Checked = False
        menuFeExercice05.Checked = False
        menuFeExercice06.Checked = False
        menuFeExercice07.Checked = False
        menuFeExercice08.Checked = False
        menuFeExercice09.Checked = False
        menuFeExercice10.Checked = False
        menuFeExercice11.Checked = False
        menuFeExercice12.Checked = False
        menuFeExercice13.Checked = False
        menuFeExercice14.Checked = False
    End Sub
    ''' <summary>
    ''' Same pattern as the item 15 handler: any check-state change on item 14 closes all MDI
    ''' children.
    ''' </summary>
    Private Sub menuFeExercice14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice14.CheckedChanged
        'Fermer tout formulaire ouvert avant de changer d'exercice
        Dim childForm As Form
        For Each childForm In Me.MdiChildren
            childForm.Close()
        Next
    End Sub
    ''' <summary>
    ''' Same selection logic as item 15, applied to item 14; it clears every item except 14.
    ''' </summary>
    Private Sub menuFeExercice14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice14.Click
        If menuFeExercice14.Checked = False Then
            menuFeExercice14.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice14.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        menuFeExercice01.Checked = False
        menuFeExercice02.Checked = False
        menuFeExercice03.Checked = False
        menuFeExercice04.Checked = False
        menuFeExercice05.Checked = False
        menuFeExercice06.Checked = False
        menuFeExercice07.Checked = False
        menuFeExercice08.Checked = False
        menuFeExercice09.Checked = False
        menuFeExercice10.Checked = False
        menuFeExercice11.Checked = False
        menuFeExercice12.Checked = False
        menuFeExercice13.Checked = False
        menuFeExercice15.Checked = False
    End Sub
    ''' <summary>
    ''' Closes all MDI child forms when item 13 is checked or unchecked.
    ''' </summary>
    Private Sub menuFeExercice13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice13.CheckedChanged
        'Fermer tout formulaire ouvert avant de changer d'exercice
        Dim childForm As Form
        For Each childForm In Me.MdiChildren
            childForm.Close()
        Next
    End Sub
    ''' <summary>
    ''' Selects item 13 as the current exercice and clears the other fourteen; the list names items
    ''' 15 and 14 last, but the result is the same.
    ''' </summary>
    Private Sub menuFeExercice13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice13.Click
        If menuFeExercice13.Checked = False Then
            menuFeExercice13.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice13.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        menuFeExercice01.Checked = False
        menuFeExercice02.Checked = False
        menuFeExercice03.Checked = False
        menuFeExercice04.Checked = False
        menuFeExercice05.Checked = False
        menuFeExercice06.Checked = False
        menuFeExercice07.Checked = False
        menuFeExercice08.Checked = False
        menuFeExercice09.Checked = False
        menuFeExercice10.Checked = False
        menuFeExercice11.Checked = False
        menuFeExercice12.Checked = False
        menuFeExercice15.Checked = False
        menuFeExercice14.Checked = False
    End Sub
    ''' <summary>
    ''' Closes all MDI child forms when item 12 is checked or unchecked.
    ''' </summary>
    Private Sub menuFeExercice12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice12.CheckedChanged
        'Fermer tout formulaire ouvert avant de changer d'exercice
        Dim childForm As Form
        For Each childForm In Me.MdiChildren
            childForm.Close()
        Next
    End Sub
    ''' <summary>
    ''' Selects item 12 as the current exercice, stores its caption and retitles the window, then
    ''' unchecks all other items.
    ''' </summary>
    Private Sub menuFeExercice12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice12.Click
        If menuFeExercice12.Checked = False Then
            menuFeExercice12.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice12.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        menuFeExercice01.Checked = False
        menuFeExercice02.Checked = False
        menuFeExercice03.Checked = False
        menuFeExercice04.Checked = False
        menuFeExercice05.Checked = False
        menuFeExercice06.Checked = False
        menuFeExercice07.Checked = False
        menuFeExercice08.Checked = False
        menuFeExercice09.Checked = False
        menuFeExercice10.Checked = False
        menuFeExercice11.Checked = False
        menuFeExercice15.Checked = False
        menuFeExercice13.Checked = False
        menuFeExercice14.Checked = False
    End Sub
    ''' <summary>
    ''' Closes all MDI child forms when item 11 is checked or unchecked, including when the
    ''' row-selection loop moves the check past it.
    ''' </summary>
    Private Sub menuFeExercice11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice11.CheckedChanged
        'Fermer tout formulaire ouvert avant de changer d'exercice
        Dim childForm As Form
        For Each childForm In Me.MdiChildren
            childForm.Close()
        Next
    End Sub

End Class
