' Opens a company file: it brings the database up to date, closes every open child window, checks
' stored registry values and the licence limits, then shows a grid listing the companies to choose
' from. The check compares the MD55 value of the matricule of each of the first three companies
' with a value stored under the current user's registry. On failure, or when there are more
' companies than the licence settings allow, the whole application ends. Otherwise a new child
' window holds a read-only grid bound to DTS02; double-clicking a row goes to
' Sélectionner_Ligne_Grille, and the cancel button closes the window.
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms.CrystalReportViewer
Imports BrileVan.ConnexionBDD
Imports Microsoft.VisualBasic


Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public so other members of the form can reach the company table that the grid is bound to.
    ''' It is reloaded each time the list is opened.
    ''' </summary>
    Public DTS02 As DataSet
    ''' <summary>
    ''' The table name is set in OpenFile and reused as the grid's DataMember, so both loads and the
    ''' binding use the same table.
    ''' </summary>
    Public MATABLE As String
    ''' <summary>
    ''' These three fields are replaced on each call to OpenFile, so QuitterLIsteChoix always closes
    ''' the list window that was created last.
    ''' </summary>
    Dim frmListeChoixBénéficiaires As Form
    Dim dtgvBénéficiaires As DataGridView
    Dim btnListeAnnuler As Button

    ''' <summary>
    ''' Runs from both the File menu item and the toolbar button. The steps must run in this order,
    ''' because the grid is built only after every check has passed.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiOuvrir.Click, tlstrpBtnOUvrirDossier.Click
        Dim imgc As DataGridViewImageColumn
        '*** On actualise la base de données pour qu'elle soit à la même version que l'application ***
        SUIVI_VERSIONS_MAJ_BDD(My.Settings.lblPathMDB, "_VERSIONS")
        ' Children are closed before the new list window opens, so only one list window is shown
        ' at a time.
        For Each F As Form In Me.MdiChildren
            '/// Ici on ferme toutes les fenêtres Forms enfants encore ouvertes
            F.Close()
        Next
        ' When the disconnected indicator is visible, the database does not have the expected
        ' structure, so the method stops before reading any table.
        If tlstrpBtnDéConnecté.Visible Then
            MsgBox("Cette base de données n'est pas conforme à la structure de 2015" & vbCrLf & _
                   "Allez dans Menu Fichier => Chemin de la Base de Données," & vbCrLf & _
                   "Parcourez votre réelle Base de données, généralement au nom de 'ALF 2017 - Balance.alb'.", MsgBoxStyle.Critical, "Quanelor Consult")
            Exit Sub
        End If

        Dim MaDTS01 As DataSet
        Dim Mate_Table As DataTable
        MATABLE = "_001_SOCIETES"
        MaDTS01 = DTS(My.Settings.lblPathMDB, MATABLE, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
        Mate_Table = MaDTS01.Tables(MATABLE)

        ' The total row count is used later for the licence limit, not only for the check loop.
        Dim Nb_Dossiers_Créés As Integer = Mate_Table.Rows.Count
        Dim mBNDInfBénéficiaire As Integer
        Dim mBNDSupBénéficiaire As Integer
        Dim le_Bénéficiaire1 As DataRow
        Dim Code_Dossier, Dossier_Mat, VRAI_MD5_ImprimeurRD As String
        ' At most the first three rows are checked. For example, 5 rows give Min(4, 2) = 2, so
        ' rows 0 to 2 are compared with values DosMat1 to DosMat3. An empty table gives -1, so the
        ' loop is skipped and the check passes.
        mBNDSupBénéficiaire = Math.Min(Nb_Dossiers_Créés - 1, 2)
        Dim SecuriteAcceptable As Boolean = True
        Dim MAX_EMPLOYE, MAX_SUS, Max_Res As Integer
        If mBNDSupBénéficiaire >= 0 Then
            For mBNDInfBénéficiaire = 0 To mBNDSupBénéficiaire
                le_Bénéficiaire1 = Mate_Table.Rows(mBNDInfBénéficiaire)
                Dossier_Mat = le_Bénéficiaire1("STE_MAT_MATRICULE")
                Code_Dossier = "DosMat" & (mBNDInfBénéficiaire + 1)
                Dim mMdP As String = "HKEY_CURRENT_USER\SOFTWARE"
                mMdP &= "\Quanelor Liasse"
                VRAI_MD5_ImprimeurRD = My.Computer.Registry.GetValue(mMdP & "\", Code_Dossier, Nothing)
                ' The first mismatch marks the check as failed and stops the loop, so later rows
                ' are not read.
                If MD55(Dossier_Mat) <> VRAI_MD5_ImprimeurRD Then SecuriteAcceptable = False : Exit For
            Next mBNDInfBénéficiaire
        End If
        ' A failed check is tolerated only when one of the two licence settings matches its
        ' top-level value. Otherwise End terminates the process at once, with no further cleanup
        ' code run.
        If Not SecuriteAcceptable Then
            If My.Settings.lblEMPType = MD55("PRO") Or My.Settings.lblSUSType = MD55("DF") Then
            Else
                MsgBox("La sécurité de cette application a été violée. Ceci peut engendrer des dysfonctionnements dans votre environnement Windows.")
                End
            End If
        End If
        ' Each licence setting is compared with MD55 values computed at run time. If a setting
        ' matches no case, its limit stays 0.
        Select Case My.Settings.lblEMPType
            Case MD55("PR")
                MAX_EMPLOYE = 1
            Case MD55("PME")
                MAX_EMPLOYE = 1
            Case MD55("GROUP")
                MAX_EMPLOYE = 3
            Case MD55("PRO")
                MAX_EMPLOYE = 10000
        End Select
        Select Case My.Settings.lblSUSType
            Case MD55("PR")
                MAX_SUS = 1
            Case MD55("PME")
                MAX_SUS = 1
            Case MD55("GROUP")
                MAX_SUS = 3
            Case MD55("DF")
                MAX_SUS = 10000
        End Select
        ' The larger of the two limits applies. For example, GROUP (3) with PR (1) gives 3, so a
        ' database with 4 companies ends the application. If neither setting matches, the limit is
        ' 0 and any company at all ends it.
        Max_Res = Math.Max(MAX_EMPLOYE, MAX_SUS)
        If Nb_Dossiers_Créés > Max_Res Then
            MsgBox("Cette base de données contient plus de dossiers créés qu'il ne vous est permis selon la licence que vous avez achetée.")
            End
        End If
        ' *********** LISTE CHOIX DES BENE **********************
        frmListeChoixBénéficiaires = New Form
        dtgvBénéficiaires = New DataGridView
        btnListeAnnuler = New Button
        frmListeChoixBénéficiaires.Controls.Add(dtgvBénéficiaires)
        frmListeChoixBénéficiaires.Controls.Add(btnListeAnnuler)
        frmListeChoixBénéficiaires.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        frmListeChoixBénéficiaires.Icon = Me.Icon
        frmListeChoixBénéficiaires.Text = "Choix Dossier ..."
        frmListeChoixBénéficiaires.MdiParent = Me
        ' The window is shown before it is filled. Its size is set at the end of this method.
        frmListeChoixBénéficiaires.Show()
        ' Setting CancelButton also makes the Escape key click btnListeAnnuler.
        frmListeChoixBénéficiaires.CancelButton = btnListeAnnuler
        ' The handlers are added to the new controls created on this call, so they are not
        ' attached twice to the same grid.
        AddHandler dtgvBénéficiaires.CellDoubleClick, AddressOf Sélectionner_Ligne_Grille
        AddHandler btnListeAnnuler.Click, AddressOf QuitterLIsteChoix

        'dtgvBénéficiaires XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
        With dtgvBénéficiaires
            .RowsDefaultCellStyle.BackColor = Color.White
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Cornsilk
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AllowUserToOrderColumns = False
        End With
        With dtgvBénéficiaires.ColumnHeadersDefaultCellStyle
            .Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

        ' The same table is loaded again into the public DTS02, separate from MaDTS01, which
        ' served only the checks.
        DTS02 = DTS(My.Settings.lblPathMDB, MATABLE, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)

        With dtgvBénéficiaires
            .AutoGenerateColumns = True
            .DataSource = DTS02
            .DataMember = MATABLE
        End With
        dtgvBénéficiaires.RowHeadersVisible = False
        dtgvBénéficiaires.AllowUserToAddRows = False
        dtgvBénéficiaires.AllowUserToDeleteRows = False
        dtgvBénéficiaires.AllowUserToResizeRows = False
        dtgvBénéficiaires.Dock = DockStyle.Fill
        dtgvBénéficiaires.ReadOnly = True


        ' Columns are addressed by position, so the table must have at least 17 columns in this
        ' order. With fewer columns, indexing throws an error.
        dtgvBénéficiaires.Columns(0).HeaderText = "Code Dossier"
        dtgvBénéficiaires.Columns(1).HeaderText = "Raison Sociale"
        dtgvBénéficiaires.Columns(2).HeaderText = "Activité"
        dtgvBénéficiaires.Columns(3).HeaderText = "Ville"
        dtgvBénéficiaires.Columns(4).HeaderText = "Rue"
        dtgvBénéficiaires.Columns(5).HeaderText = "Numéro"
        dtgvBénéficiaires.Columns(6).HeaderText = "C.P"
        dtgvBénéficiaires.Columns(7).HeaderText = "Matricule"
        dtgvBénéficiaires.Columns(8).HeaderText = "Clef"
        dtgvBénéficiaires.Columns(9).HeaderText = "TVA"
        dtgvBénéficiaires.Columns(10).HeaderText = "Cat."
        dtgvBénéficiaires.Columns(11).HeaderText = "Etab. Sec."
        dtgvBénéficiaires.Columns(12).HeaderText = "Logo"
        dtgvBénéficiaires.Columns(13).HeaderText = "Nbre Décimaux"
        dtgvBénéficiaires.Columns(14).HeaderText = "Masquer N-1"
        dtgvBénéficiaires.Columns(15).HeaderText = "Masquer Ecart"
        dtgvBénéficiaires.Columns(16).HeaderText = "Type états"
        For n As Integer = 0 To dtgvBénéficiaires.Rows.Count - 1
            dtgvBénéficiaires.Rows(n).Height = 40
        Next n
        ' The cast works only if the generated column 12 is an image column. Otherwise it throws
        ' an error.
        imgc = dtgvBénéficiaires.Columns(12)
        imgc.ImageLayout = DataGridViewImageCellLayout.Stretch
        dtgvBénéficiaires.Columns(0).Width = 50
        dtgvBénéficiaires.Columns(1).Width = 250
        dtgvBénéficiaires.Columns(2).Width = 150
        dtgvBénéficiaires.Columns(3).Width = 80
        dtgvBénéficiaires.Columns(4).Width = 120
        dtgvBénéficiaires.Columns(5).Width = 40
        dtgvBénéficiaires.Columns(6).Width = 40
        dtgvBénéficiaires.Columns(7).Width = 80
        dtgvBénéficiaires.Columns(8).Width = 40
        dtgvBénéficiaires.Columns(9).Width = 40
        dtgvBénéficiaires.Columns(10).Width = 40
        dtgvBénéficiaires.Columns(11).Width = 40
        dtgvBénéficiaires.Columns(12).Width = 80
        dtgvBénéficiaires.Columns(13).Width = 80
        dtgvBénéficiaires.Columns(14).Width = 80
        dtgvBénéficiaires.Columns(15).Width = 80
        dtgvBénéficiaires.Columns(16).Width = 80
        ' Any error from the Fill mode is ignored, and the set width of 250 stays.
        Try
            dtgvBénéficiaires.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Catch
        End Try
        ' Only columns 0, 1, 7 and 8 stay visible.
        dtgvBénéficiaires.Columns(2).Visible = False
        dtgvBénéficiaires.Columns(3).Visible = False
        dtgvBénéficiaires.Columns(4).Visible = False
        dtgvBénéficiaires.Columns(5).Visible = False
        dtgvBénéficiaires.Columns(6).Visible = False
        dtgvBénéficiaires.Columns(9).Visible = False
        dtgvBénéficiaires.Columns(10).Visible = False
        dtgvBénéficiaires.Columns(11).Visible = False
        dtgvBénéficiaires.Columns(12).Visible = False
        dtgvBénéficiaires.Columns(13).Visible = False
        dtgvBénéficiaires.Columns(14).Visible = False
        dtgvBénéficiaires.Columns(15).Visible = False
        dtgvBénéficiaires.Columns(16).Visible = False
        dtgvBénéficiaires.Location = New Point(5, 5)
        ' The width is the sum of the visible columns: 50 + 250 + 80 + 40 = 420.
        dtgvBénéficiaires.Width = 0
        For n As Integer = 0 To dtgvBénéficiaires.ColumnCount - 1
            If dtgvBénéficiaires.Columns(n).Visible Then dtgvBénéficiaires.Width += dtgvBénéficiaires.Columns(n).Width
        Next n

        ' The button is placed 40 pixels below the grid's top edge.
        btnListeAnnuler.Location = New Point(40, dtgvBénéficiaires.Top + 40)

        ' The window keeps a fixed 450 by 250 size, and AutoScroll lets the user reach content
        ' that does not fit.
        frmListeChoixBénéficiaires.AutoSize = False
        frmListeChoixBénéficiaires.Width = 450
        frmListeChoixBénéficiaires.Height = 250
        frmListeChoixBénéficiaires.AutoScroll = True
    End Sub
    ''' <summary>
    ''' Handler for the cancel button, and so for the Escape key as well. It closes only the list
    ''' window.
    ''' </summary>
    Private Sub QuitterLIsteChoix(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmListeChoixBénéficiaires.Close()
    End Sub

End Class
