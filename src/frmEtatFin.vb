''' <summary>
''' Loads four datasets from the database at lblPathMDB, each filtered by the current dossier, the
''' current exercice and DECLARATION_ID, and binds them to crstTest1 and its first three subreports
''' before showing it in CrystalReportViewer1. Export and print are offered only while lblSUSType
''' equals CRYPTAGE.MD55("DF"); otherwise a message label and btnRéférencerEF, which opens
''' frmRéférencement, appear instead. Activated repeats this check every time the form gains focus,
''' so a change to the setting made while the form is open takes effect.
''' </summary>
Public Class frmEtatFin
    ''' <summary>
    ''' Must be set before the form loads, since every query in Load reads it.
    ''' </summary>
    Public DECLARATION_ID As String
    Private Sub frmEtatFin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If My.Settings.lblSUSType = CRYPTAGE.MD55("DF") Then
            ACTIVER_EXPORT()
            lblMessageAuxUsers.Visible = False
            btnRéférencerEF.Visible = False
        Else

            DESACTIVER_EXPORT()
            lblMessageAuxUsers.Visible = True
            btnRéférencerEF.Visible = True
        End If
    End Sub
    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmEtat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMessageAuxUsers.Visible = False
        btnRéférencerEF.Visible = False
        ' Fills the screen's working area at the main window's position, as a fallback in case
        ' docking below fails.
        Me.Width = My.Computer.Screen.WorkingArea.Width
        Me.Height = My.Computer.Screen.WorkingArea.Height
        Me.Top = frmPrincipal.Top
        Me.Left = frmPrincipal.Left
        'TOUT
        Dim requete_tout As String
        ' Quotes are doubled so values stay inside their SQL literals, but LIKE still treats % and
        ' _ in a value as wildcards, so a value containing them can match several records.
        requete_tout = "SELECT _996_REQ_COMBINEE.*  FROM _996_REQ_COMBINEE WHERE DECL_DOSSIER LIKE '" & Replace(My.Settings.lblCodeDossier, "'", "''") & "' AND DECL_EXERCICE LIKE '" & Replace(My.Settings.lblExercice_En_Cours, "'", "''") & "' AND DECL_ID LIKE '" & Replace(DECLARATION_ID, "'", "''") & "'"

        Dim dts_REQ_FINALE As DataSet = DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, requete_tout, "_996_REQ_COMBINEE")


        'NOTES PRESENTEES
        Dim requete_notes As String
        requete_notes = "SELECT _994_NOTES_DESCR.*  FROM _994_NOTES_DESCR WHERE DECL_DOSSIER LIKE '" & Replace(My.Settings.lblCodeDossier, "'", "''") & "' AND DECL_EXERCICE LIKE '" & Replace(My.Settings.lblExercice_En_Cours, "'", "''") & "' AND DECL_ID LIKE '" & Replace(DECLARATION_ID, "'", "''") & "' ORDER BY [_994_NOTES_DESCR].NOTE_PRIN_ID"
        Dim dts_NOTES As DataSet = DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, requete_notes, "_994_NOTES_DESCR")


        'RUBRIQUES
        Dim requete_Rubriques As String
        requete_Rubriques = "SELECT _995_DETAILS_NOTES.*  FROM _995_DETAILS_NOTES WHERE DECL_DOSSIER LIKE '" & Replace(My.Settings.lblCodeDossier, "'", "''") & "' AND DECL_EXERCICE LIKE '" & Replace(My.Settings.lblExercice_En_Cours, "'", "''") & "' AND DECL_ID LIKE '" & Replace(DECLARATION_ID, "'", "''") & "' ORDER BY  DET_CODE_ENREGISTREMENT"

        Dim dts_Rubriques As DataSet = DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, requete_Rubriques, "_995_DETAILS_NOTES")


        Dim requete As String
        requete = "SELECT _993_DEC_COMPLET.*  FROM _993_DEC_COMPLET WHERE DECL_DOSSIER LIKE '" & Replace(My.Settings.lblCodeDossier, "'", "''") & "' AND DECL_EXERCICE LIKE '" & Replace(My.Settings.lblExercice_En_Cours, "'", "''") & "' AND DECL_ID LIKE '" & Replace(DECLARATION_ID, "'", "''") & "'"


        Dim dts As DataSet = DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, requete, "_993_DEC_COMPLET")

        ' The subreport indexes must follow the subreport order inside crstTest1; reordering the
        ' subreports in the report design binds each dataset to the wrong section.
        crstTest1.SetDataSource(dts)
        crstTest1.Subreports(0).SetDataSource(dts_REQ_FINALE)
        crstTest1.Subreports(1).SetDataSource(dts_Rubriques)
        crstTest1.Subreports(2).SetDataSource(dts_NOTES)
        Me.CrystalReportViewer1.ReportSource = crstTest1
        ' Any error while docking is ignored, so the form stays at the size and position set
        ' above.
        Try
            Me.MdiParent = frmPrincipal
            Me.Dock = DockStyle.Fill
        Catch
        End Try
        ' Load only hides export; showing it again is left to Activated.
        If My.Settings.lblSUSType <> CRYPTAGE.MD55("DF") Then
            DESACTIVER_EXPORT()
            lblMessageAuxUsers.Visible = True
            btnRéférencerEF.Visible = True
        End If

        MSF_BUTT_DEFAULT(btnRéférencerEF)
        ' These handlers are added on every Load, so loading the form twice would run them twice
        ' per event.
        AddHandler btnRéférencerEF.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnRéférencerEF.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE
    End Sub
    Public Sub DESACTIVER_EXPORT()
        CrystalReportViewer1.ShowExportButton = False
        CrystalReportViewer1.ShowPrintButton = False
    End Sub
    Public Sub ACTIVER_EXPORT()
        CrystalReportViewer1.ShowExportButton = True
        CrystalReportViewer1.ShowPrintButton = True
    End Sub

    Private Sub btnRéférencerEF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRéférencerEF.Click
        frmRéférencement.Show()
    End Sub
End Class
