' Copies accounting data from a chosen source dossier, exercise, declaration and year column into
' a destination set by the caller, either as balance rows or as annex detail lines. The caller
' fills the public fields before showing the form. Loading binds the dossier combo, and each
' selection change refills the dependent exercise, declaration and description controls through
' shared dataset fields. Validation dispatches on OBJET to DUPLIQUER_BALANCE, which deletes and
' then reinserts destination balance rows and flags the declaration, or to DUPLIQUER_ANNEXE, which
' inserts or updates one destination line per source record code. When they finish, both paths
' refresh another open form and close this one, the balance path only when its declaration is
' found.
Imports System.Windows.Forms
Imports System.Data.OleDb

Public Class frmDupliquer
    'DTS = Dataset
    'DTT = Datatable
    'DTR = Datarow


    'Variables utilisées pour lancer le Duplicateur
    Public ANNEE_N As String 'N_1 ou N_N
    ''' <summary>
    ''' Any value other than "BALANCE" sends validation to the annex duplication, and only "BALANCE"
    ''' adds the N_2 choice at load.
    ''' </summary>
    Public OBJET As String 'BALANCE ou ANNEXE
    ''' <summary>
    ''' Destination keys are never edited in the form: the dossier preselects the source combo at
    ''' load, and all of them are passed unchanged to the duplication routines.
    ''' </summary>
    Public DOSSIER_DESTINATION As String
    Public EXERCICE_DESTINATION As String
    Public DECLARATION_DESTINATION As String
    Public ANNEE_N_SOURCE As String
    Public ANNEE_N_DESTINATION As String
    ''' <summary>
    ''' Used by the annex path as the liasse filter on both the source and the destination queries,
    ''' so only lines of this liasse are copied.
    ''' </summary>
    Public LIASSE_DESTINATION As String

    'Noms des tables
    Private Const TABLE_BALANCE As String = "_005_BALANCES"
    Private Const TABLE_DOSSIERS As String = "_001_SOCIETES"
    Private Const TABLE_EXERCICES As String = "_002_EXERCICES"
    Private Const TABLE_DECLARATION As String = "_003_DECLARATIONS"
    Private Const TABLE_DETAILS_LIASSE As String = "_004_DETAILS_LIASSES"

    'Initialisation des contrôles / variables de traitements
    'Données Sources
    Dim DTS_BALANCES_SOURCE As DataSet
    Dim DTS_BALANCES_DEST As DataSet
    Dim DTS_EXERCICES As DataSet
    Dim DTS_DOSSIERS As DataSet
    Dim DTS_DETAILS_LIASSES_SOURCE As DataSet
    Dim DTS_DETAILS_LIASSES_DEST As DataSet
    Dim DTS_DECLARATION As DataSet
    'Données Sources
    Dim DTT_BALANCES_SOURCE As DataTable
    Dim DTT_BALANCES_DEST As DataTable
    Dim DTT_EXERCICES As DataTable
    Dim DTT_DOSSIERS As DataTable
    Dim DTT_DETAILS_LIASSES_SOURCE As DataTable
    Dim DTT_DETAILS_LIASSES_DEST As DataTable
    Dim DTT_DECLARATION As DataTable

    'Données SQL
    Dim DTR_BALANCES_SOURCE As DataRow
    Dim DTR_BALANCES_DEST As DataRow
    Dim DTR_EXERCICES As DataRow
    Dim DTR_DOSSIERS As DataRow
    Dim DTR_DETAILS_LIASSES_SOURCE As DataRow
    Dim DTR_DETAILS_LIASSES_DEST As DataRow
    Dim DTR_DECLARATION As DataRow

    'Requêtes SQL
    Dim SQL_BALANCES As String
    Dim SQL_DOSSIERS As String
    Dim SQL_EXERCICES As String
    Dim SQL_DECLARATION As String

    'Variables de tests / travail
    Dim SQL_DETAILS_LIASSES_DEST As String

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    ''' <summary>
    ''' Fill order matters: dossiers first, then exercises for whatever dossier the combo shows,
    ''' then declarations for that dossier and exercise, so each query uses a value the previous
    ''' step put on screen.
    ''' </summary>
    Private Sub frmDupliquer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Parametrage de la boite de dialogue
        Me.MdiParent = frmPrincipal
        Me.AcceptButton = btnValider
        Me.CancelButton = btnAnnuler
        Me.CenterToParent()

        REMPLIR_COMBO_DOSSIERS()
        REMPLIR_COMBO_EXERCICES(cmbDossiersSource.Text)
        REMPLIR_COMBO_DECLARATIONS(cmbDossiersSource.Text, cmbExerciceSource.Text)

        ' For a balance the N_2 year becomes selectable on both sides, and the destination year is
        ' fixed to ANNEE_N and locked so the copy lands in the caller's year.
        If OBJET = "BALANCE" Then
            cmbAnnéeSource.Items.Add("N_2")
            cmbAnnéeDestination.Items.Add("N_2")

            cmbAnnéeDestination.Text = ANNEE_N
            cmbAnnéeDestination.Enabled = False
        End If

        ' Assigning Text selects the matching dossier when it is listed, which raises
        ' SelectedIndexChanged and refills the exercise combo and description for that dossier.
        cmbDossiersSource.Text = DOSSIER_DESTINATION

        'Bouton grisés
        '! Thevariablecontrol a pour valeur la propriété Me.Controls de l'interface !
        For Each Control In Me.Controls
            If TypeOf Control Is Button Then
                MiseenFormeBouton.MSF_BUTT_DEFAULT(Control)
            End If
        Next

        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        ' Running the move handler and then the leave handler once per button, outside any pointer
        ' event, makes the buttons start in the state they take after the pointer leaves.
        MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE(btnValider, e)
        MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE(btnAnnuler, e)
        MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE(btnValider, e)
        MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE(btnAnnuler, e)
    End Sub

    ''' <summary>
    ''' Binds all companies ordered by id; STE_ID is what the user sees and what the later queries
    ''' receive through the combo's Text.
    ''' </summary>
    Private Sub REMPLIR_COMBO_DOSSIERS()
        SQL_DOSSIERS = "SELECT _001_SOCIETES.* FROM _001_SOCIETES ORDER BY STE_ID ASC"
        DTS_DOSSIERS = DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, SQL_DOSSIERS, TABLE_DOSSIERS)
        DTT_DOSSIERS = DTS_DOSSIERS.Tables(TABLE_DOSSIERS)

        With cmbDossiersSource
            .DataSource = DTT_DOSSIERS
            .DisplayMember = "STE_ID"
        End With
    End Sub


    Private Sub REMPLIR_COMBO_EXERCICES(ByVal DOSSIER As String)
        ' Doubling single quotes keeps a quote in the dossier code inside the SQL literal. LIKE
        ' with no wildcard characters matches the exact value, while any wildcard characters in
        ' the code keep their pattern meaning.
        SQL_EXERCICES = "SELECT _002_EXERCICES.* FROM _002_EXERCICES WHERE EXE_DOSSIER LIKE '" & Replace(DOSSIER, "'", "''") & "' ORDER BY EXE_DOSSIER ASC"
        DTS_EXERCICES = DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, SQL_EXERCICES, TABLE_EXERCICES)
        DTT_EXERCICES = DTS_EXERCICES.Tables(TABLE_EXERCICES)

        With cmbExerciceSource
            .DataSource = DTT_EXERCICES
            .DisplayMember = "EXE_EXERCICE"
        End With
    End Sub


    ''' <summary>
    ''' Called at load and whenever the exercise changes; DECL_ID is displayed, and that text is
    ''' what the duplication receives as the source declaration.
    ''' </summary>
    Private Sub REMPLIR_COMBO_DECLARATIONS(ByVal DOSSIER As String, ByVal EXERCICE As String)
        SQL_DECLARATION = "SELECT _003_DECLARATIONS.* FROM _003_DECLARATIONS WHERE DECL_DOSSIER LIKE '" & Replace(DOSSIER, "'", "''") & "' AND DECL_EXERCICE LIKE '" & Replace(EXERCICE, "'", "''") & "' ORDER BY DECL_DOSSIER ASC"
        DTS_DECLARATION = DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, SQL_DECLARATION, TABLE_DECLARATION)
        DTT_DECLARATION = DTS_DECLARATION.Tables(TABLE_DECLARATION)

        With cmbDéclaration
            .DataSource = DTT_DECLARATION
            .DisplayMember = "DECL_ID"
        End With
    End Sub

    ''' <summary>
    ''' Shows the company name only when exactly one company matches; no match, or several matches,
    ''' clear the box rather than pick one.
    ''' </summary>
    Private Sub REMPLIR_DESIGNATION_DOSSIER(ByVal _DOSSIER As String)
        SQL_DOSSIERS = "SELECT _001_SOCIETES.* FROM _001_SOCIETES WHERE STE_ID LIKE '" & Replace(_DOSSIER, "'", "''") & "' ORDER BY STE_ID ASC"
        DTS_DOSSIERS = DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, SQL_DOSSIERS, TABLE_DOSSIERS)
        DTT_DOSSIERS = DTS_DOSSIERS.Tables(TABLE_DOSSIERS)

        Select Case DTT_DOSSIERS.Rows.Count
            Case 1
                DTR_DOSSIERS = DTT_DOSSIERS.Rows(0)

                txtDossierLibellé.Text = DTR_DOSSIERS("STE_RAISON")
            Case 0
                txtDossierLibellé.Text = ""
            Case Else
                txtDossierLibellé.Text = ""
        End Select
    End Sub


    ''' <summary>
    ''' Same one-row rule as the dossier description: type and nature of filing are shown only for a
    ''' single matching declaration, otherwise both boxes are cleared.
    ''' </summary>
    Private Sub REMPLIR_CARACTERISTIQUES_DECLARATIONS(ByVal _DOSSIER As String, ByVal _EXERCICE As String, ByVal _DECLARATION As String)
        SQL_DECLARATION = "SELECT _003_DECLARATIONS.* FROM _003_DECLARATIONS WHERE DECL_DOSSIER LIKE '" & Replace(_DOSSIER, "'", "''") & "' AND DECL_EXERCICE LIKE '" & Replace(_EXERCICE, "'", "''") & "' AND DECL_ID LIKE '" & Replace(_DECLARATION, "'", "''") & "' ORDER BY DECL_ID ASC"
        DTS_DECLARATION = DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, SQL_DECLARATION, TABLE_DECLARATION)

        'Teste des jeux de données

        DTT_DECLARATION = DTS_DECLARATION.Tables(TABLE_DECLARATION)

        Select Case DTT_DECLARATION.Rows.Count
            Case 1
                DTR_DECLARATION = DTT_DECLARATION.Rows(0)
                txtTypeDépôt.Text = DTR_DECLARATION("DECL_TYPE_ACTE")
                txtNatureDépôt.Text = DTR_DECLARATION("DECL_NATURE_ACTE")
            Case 0
                txtTypeDépôt.Text = ""
                txtNatureDépôt.Text = ""
            Case Else
                txtTypeDépôt.Text = ""
                txtNatureDépôt.Text = ""
        End Select
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        ' All five combos need a selection, and an index of -1 on any of them blocks the copy with
        ' a message. And evaluates every condition, which is harmless here since each is a plain
        ' index test.
        If Not cmbDossiersSource.SelectedIndex = -1 And Not cmbExerciceSource.SelectedIndex = -1 And Not cmbDéclaration.SelectedIndex = -1 And Not cmbAnnéeSource.SelectedIndex = -1 And Not cmbAnnéeDestination.SelectedIndex = -1 Then
            ' Any OBJET other than "BALANCE" is treated as an annex copy, which also relies on the
            ' liasse set by the caller.
            If OBJET = "BALANCE" Then
                'Duplication des données
                DUPLIQUER_BALANCE(cmbDossiersSource.Text, cmbExerciceSource.Text, cmbDéclaration.Text, cmbAnnéeSource.Text, DOSSIER_DESTINATION, EXERCICE_DESTINATION, DECLARATION_DESTINATION, cmbAnnéeDestination.Text)
            Else
                DUPLIQUER_ANNEXE(cmbDossiersSource.Text, cmbExerciceSource.Text, cmbDéclaration.Text, cmbAnnéeSource.Text, DOSSIER_DESTINATION, EXERCICE_DESTINATION, DECLARATION_DESTINATION, cmbAnnéeDestination.Text, LIASSE_DESTINATION)
            End If
        Else
            MsgBox("Veuillez remplir toutes les informations nécessaires à la duplication.")
        End If

    End Sub

    ''' <summary>
    ''' Source rows are read first, so an empty source stops the copy before anything in the
    ''' destination is deleted.
    ''' </summary>
    Private Sub DUPLIQUER_BALANCE(ByVal _DOSSIER_SOURCE As String, ByVal _EXERCICE_SOURCE As String, ByVal _DECLARATION_SOURCE As String, ByVal _ANNEE_N_SOURCE As String, ByVal _DOSSIER_DESTINATION As String, ByVal _EXERCICE_DESTINATION As String, ByVal _DECLARATION_DESTINATION As String, ByVal _ANNEE_N_DESTINATION As String)
        'Récupération des données sources
        DTS_BALANCES_SOURCE = DTS(My.Settings.lblPathMDB, TABLE_BALANCE, "BAL_DOSSIER", "=", _DOSSIER_SOURCE, "BAL_EXERCICE", "=", _EXERCICE_SOURCE, "BAL_DECLAR_ID", "=", _DECLARATION_SOURCE, "BAL_N_OU_N_1", "=", _ANNEE_N_SOURCE)
        DTT_BALANCES_SOURCE = DTS_BALANCES_SOURCE.Tables(TABLE_BALANCE)

        Dim NBRE_TOTAL_ENREGISTREMENT As Integer
        NBRE_TOTAL_ENREGISTREMENT = DTT_BALANCES_SOURCE.Rows.Count
        If NBRE_TOTAL_ENREGISTREMENT < 1 Then
            MsgBox("La balance source ne contient pas d'enregistrements")
        Else
            'Suppression des données de destination
            SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, TABLE_BALANCE, "BAL_DOSSIER", "=", My.Settings.lblCodeDossier, "BAL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "BAL_DECLAR_ID", "=", _DECLARATION_DESTINATION, "BAL_N_OU_N_1", "=", _ANNEE_N_DESTINATION)

            For RANG_ENREGISTREMENT As Integer = 0 To NBRE_TOTAL_ENREGISTREMENT - 1
                ' Percentage of rows done. The division gives a Double that is rounded to Integer
                ' on assignment: for example, 3 rows give 33, 67 and then exactly 100.
                ProgressBar1.Value = ((RANG_ENREGISTREMENT + 1) * 100) / NBRE_TOTAL_ENREGISTREMENT
                ' Refresh repaints the bar at once, because the loop runs on the UI thread without
                ' yielding.
                ProgressBar1.Refresh()

                'Enregistrement dans la nouvelle base
                'Boucle autour des N ENREGISTREMENT
                'Récupération des données sources

                DTR_BALANCES_SOURCE = DTT_BALANCES_SOURCE.Rows(RANG_ENREGISTREMENT)

                'Récupération des données de destinations
                DTS_BALANCES_DEST = DTS(My.Settings.lblPathMDB, TABLE_BALANCE)
                DTT_BALANCES_DEST = DTS_BALANCES_DEST.Tables(TABLE_BALANCE)
                DTR_BALANCES_DEST = DTT_BALANCES_DEST.NewRow

                ' Key columns come from the destination parameters, while account, label and
                ' balances come from the source row.
                DTR_BALANCES_DEST.Item("BAL_DOSSIER") = _DOSSIER_DESTINATION
                DTR_BALANCES_DEST.Item("BAL_EXERCICE") = _EXERCICE_DESTINATION
                DTR_BALANCES_DEST.Item("BAL_DECLAR_ID") = _DECLARATION_DESTINATION
                DTR_BALANCES_DEST.Item("BAL_N_OU_N_1") = _ANNEE_N_DESTINATION
                DTR_BALANCES_DEST.Item("BAL_COMPTE_ID") = DTR_BALANCES_SOURCE.Item("BAL_COMPTE_ID")
                DTR_BALANCES_DEST.Item("BAL_COMPTE_LIBELLE") = DTR_BALANCES_SOURCE.Item("BAL_COMPTE_LIBELLE")

                DTR_BALANCES_DEST.Item("BAL_SOLDE_DEBIT") = DTR_BALANCES_SOURCE.Item("BAL_SOLDE_DEBIT")
                DTR_BALANCES_DEST.Item("BAL_SOLDE_CREDIT") = DTR_BALANCES_SOURCE.Item("BAL_SOLDE_CREDIT")
                ' Debit and credit affectation flags are reset to False rather than copied, so the
                ' destination starts with no line marked as assigned.
                DTR_BALANCES_DEST.Item("BAL_DEB_AFFECTE") = False
                DTR_BALANCES_DEST.Item("BAL_CRD_AFFECTE") = False

                AJOUTER_ENREGISTREMENT_A_DATASET(DTR_BALANCES_DEST, DTS_BALANCES_DEST, DTT_BALANCES_DEST, My.Settings.lblPathMDB, TABLE_BALANCE)
            Next

            ' This message appears before the declaration flag is written, so any later update
            ' error is reported after it.
            MsgBox("Opération terminée avec succès." & vbCrLf & "Veuillez consulter le journal d'import.")


            ' The destination declaration is also looked up through the settings' dossier and
            ' exercise. Only an exact single match is flagged and leads to the refresh and close.
            DTS_DECLARATION = DTS(My.Settings.lblPathMDB, TABLE_DECLARATION, "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DECL_ID", "=", _DECLARATION_DESTINATION)
            DTT_DECLARATION = DTS_DECLARATION.Tables(TABLE_DECLARATION)
            If DTT_DECLARATION.Rows.Count = 1 Then
                DTR_DECLARATION = DTS_DECLARATION.Tables(TABLE_DECLARATION).Rows(0)
                ' A year value other than N, N_1 or N_2 sets no flag.
                Select Case _ANNEE_N_DESTINATION
                    Case "N"
                        DTR_DECLARATION.Item("DECL_BALANCE_N_IMPORTEE") = True
                    Case "N_1"
                        DTR_DECLARATION.Item("DECL_BALANCE_N_1_IMPORTEE") = True
                    Case "N_2"
                        DTR_DECLARATION.Item("DECL_BALANCE_N_2_IMPORTEE") = True
                End Select

                ' An update failure is shown, but it does not stop the refresh of the balances
                ' form or the close below.
                Try
                    MODIFIER_ENREGISTREMENT_A_DATASET(DTR_DECLARATION, DTS_DECLARATION, DTT_DECLARATION, My.Settings.lblPathMDB, TABLE_DECLARATION)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                'Mise à jour de la translation

                frmTraitBalances.txtNumDéclar_TextChanged(Nothing, Nothing)

                ' When the declaration is not found exactly once, the form stays open.
                Me.Close()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Unlike the balance path, nothing is deleted: each source line is matched on its record code
    ''' in the destination and either inserted or updated, so destination lines absent from the
    ''' source are kept.
    ''' </summary>
    Private Sub DUPLIQUER_ANNEXE(ByVal _DOSSIER_SOURCE As String, ByVal _EXERCICE_SOURCE As String, ByVal _DECLARATION_SOURCE As String, ByVal _ANNEE_N_SOURCE As String, ByVal _DOSSIER_DESTINATION As String, ByVal _EXERCICE_DESTINATION As String, ByVal _DECLARATION_DESTINATION As String, ByVal _ANNEE_N_DESTINATION As String, ByVal _LIASSE_DESTINATION As String)

        'Récupération des données des Annexes
        'Récupération des données sources
        DTS_DETAILS_LIASSES_SOURCE = DTS(My.Settings.lblPathMDB, TABLE_DETAILS_LIASSE, "DET_DOSSIER", "=", _DOSSIER_SOURCE, "DET_EXERCICE", "=", _EXERCICE_SOURCE, "DET_DECLAR_ID", "=", _DECLARATION_SOURCE, "DET_LIASSE", "=", _LIASSE_DESTINATION)
        DTT_DETAILS_LIASSES_SOURCE = DTS_DETAILS_LIASSES_SOURCE.Tables(TABLE_DETAILS_LIASSE)

        Dim NBRE_TOTAL_ENREGISTREMENT As Integer = DTT_DETAILS_LIASSES_SOURCE.Rows.Count
        Dim CODE_ENREGISTREMENT As String
        Dim NBRE As Integer
        Dim AMORT_N As Double
        Dim BRUT_N As Double
        Dim NET_N As Double
        Dim AMORT_N_1 As Double
        Dim BRUT_N_1 As Double

        Dim NET_N_1 As Double

        If NBRE_TOTAL_ENREGISTREMENT < 1 Then
            MsgBox("L'annexe source ne contient pas d'enregistrements")
        Else
            For RANG_ENREGISTREMENT As Integer = 0 To NBRE_TOTAL_ENREGISTREMENT - 1
                ProgressBar1.Value = ((RANG_ENREGISTREMENT + 1) * 100) / NBRE_TOTAL_ENREGISTREMENT
                ProgressBar1.Refresh()

                'Enregistrement dans la nouvelle base
                'Boucle autour des N ENREGISTREMENT
                'Récupération des données sources
                DTR_DETAILS_LIASSES_SOURCE = DTT_DETAILS_LIASSES_SOURCE.Rows(RANG_ENREGISTREMENT)

                'Récupération du CODE de l'annexe
                CODE_ENREGISTREMENT = DTR_DETAILS_LIASSES_SOURCE("DET_CODE_ENREGISTREMENT")

                'Récupération des données de destinations
                DTS_DETAILS_LIASSES_DEST = DTS(My.Settings.lblPathMDB, TABLE_DETAILS_LIASSE, "DET_DOSSIER", "=", _DOSSIER_DESTINATION, "DET_EXERCICE", "=", _EXERCICE_DESTINATION, "DET_DECLAR_ID", "=", _DECLARATION_DESTINATION, "DET_LIASSE", "=", _LIASSE_DESTINATION, "DET_CODE_ENREGISTREMENT", "=", CODE_ENREGISTREMENT)
                DTT_DETAILS_LIASSES_DEST = DTS_DETAILS_LIASSES_DEST.Tables(TABLE_DETAILS_LIASSE)

                ' The number of destination lines with this code decides the path: 0 builds a new
                ' row, 1 overwrites the existing row.
                NBRE = DTT_DETAILS_LIASSES_DEST.Rows.Count

                Select Case NBRE
                    Case 0
                        'Nouveau
                        DTR_DETAILS_LIASSES_DEST = DTT_DETAILS_LIASSES_DEST.NewRow
                    Case 1
                        'Modifier
                        DTR_DETAILS_LIASSES_DEST = DTT_DETAILS_LIASSES_DEST.Rows(0)
                End Select

                'Récupération des données financières N ou N_1 source pour les placer en données N de destination
                Select Case _ANNEE_N_SOURCE
                    ' Source N copies the N and N_1 columns unchanged. Each Try turns a failed
                    ' read, such as a DBNull value that cannot convert to Double, into 0.
                    Case "N"
                        Try
                            BRUT_N = DTR_DETAILS_LIASSES_SOURCE("DET_BRUT_N")
                        Catch
                            BRUT_N = 0
                        End Try

                        Try
                            AMORT_N = DTR_DETAILS_LIASSES_SOURCE("DET_AMORT_N")
                        Catch
                            AMORT_N = 0
                        End Try

                        Try
                            NET_N = DTR_DETAILS_LIASSES_SOURCE("DET_NET_N")
                        Catch
                            NET_N = 0
                        End Try

                        Try
                            BRUT_N_1 = DTR_DETAILS_LIASSES_SOURCE("DET_BRUT_N_1")
                        Catch
                            BRUT_N_1 = 0
                        End Try

                        Try
                            AMORT_N_1 = DTR_DETAILS_LIASSES_SOURCE("DET_AMORT_N_1")
                        Catch
                            AMORT_N_1 = 0
                        End Try

                        Try
                            NET_N_1 = DTR_DETAILS_LIASSES_SOURCE("DET_NET_N_1")
                        Catch
                            NET_N_1 = 0
                        End Try

                    ' Source N_1 shifts by one column: N_1 feeds the working N values and N_2
                    ' feeds the working N_1 values.
                    Case "N_1"
                        Try
                            BRUT_N = DTR_DETAILS_LIASSES_SOURCE("DET_BRUT_N_1")
                        Catch
                            BRUT_N = 0
                        End Try

                        Try
                            AMORT_N = DTR_DETAILS_LIASSES_SOURCE("DET_AMORT_N_1")
                        Catch
                            AMORT_N = 0
                        End Try

                        Try
                            NET_N = DTR_DETAILS_LIASSES_SOURCE("DET_NET_N_1")
                        Catch
                            NET_N = 0
                        End Try

                        Try
                            BRUT_N_1 = DTR_DETAILS_LIASSES_SOURCE("DET_BRUT_N_2")
                        Catch
                            BRUT_N_1 = 0
                        End Try

                        Try
                            AMORT_N_1 = DTR_DETAILS_LIASSES_SOURCE("DET_AMORT_N_2")
                        Catch
                            AMORT_N_1 = 0
                        End Try

                        Try
                            NET_N_1 = DTR_DETAILS_LIASSES_SOURCE("DET_NET_N_2")
                        Catch
                            NET_N_1 = 0
                        End Try

                End Select

                'Traitement des données de destination
                Select Case _ANNEE_N_DESTINATION
                    ' Destination N receives both working triplets and zeroes the N_2 columns.
                    ' Example: source N_1 to destination N puts the source N_1 amounts in N, the
                    ' source N_2 amounts in N_1, and zeros in N_2.
                    Case "N"
                        DTR_DETAILS_LIASSES_DEST("DET_BRUT_N") = BRUT_N
                        DTR_DETAILS_LIASSES_DEST("DET_AMORT_N") = AMORT_N
                        DTR_DETAILS_LIASSES_DEST("DET_NET_N") = NET_N

                        DTR_DETAILS_LIASSES_DEST("DET_BRUT_N_1") = BRUT_N_1
                        DTR_DETAILS_LIASSES_DEST("DET_AMORT_N_1") = AMORT_N_1
                        DTR_DETAILS_LIASSES_DEST("DET_NET_N_1") = NET_N_1

                        DTR_DETAILS_LIASSES_DEST("DET_BRUT_N_2") = 0
                        DTR_DETAILS_LIASSES_DEST("DET_AMORT_N_2") = 0
                        DTR_DETAILS_LIASSES_DEST("DET_NET_N_2") = 0

                    ' Destination N_1 shifts the other way and leaves the N columns untouched.
                    ' Source N to destination N_1 puts the source N amounts in N_1 and the source
                    ' N_1 amounts in N_2, rolling the figures forward one year.
                    Case "N_1"
                        DTR_DETAILS_LIASSES_DEST("DET_BRUT_N_1") = BRUT_N
                        DTR_DETAILS_LIASSES_DEST("DET_AMORT_N_1") = AMORT_N
                        DTR_DETAILS_LIASSES_DEST("DET_NET_N_1") = NET_N

                        DTR_DETAILS_LIASSES_DEST("DET_BRUT_N_2") = BRUT_N_1
                        DTR_DETAILS_LIASSES_DEST("DET_AMORT_N_2") = AMORT_N_1
                        DTR_DETAILS_LIASSES_DEST("DET_NET_N_2") = NET_N_1

                End Select

                Select Case NBRE
                    ' Only a new row gets its key and descriptive columns, taken from the
                    ' destination parameters and the source line. An existing row keeps its own
                    ' label, level, cahier and sens values.
                    Case 0
                        'Données de structure
                        DTR_DETAILS_LIASSES_DEST("DET_DOSSIER") = _DOSSIER_DESTINATION
                        DTR_DETAILS_LIASSES_DEST("DET_EXERCICE") = _EXERCICE_DESTINATION
                        DTR_DETAILS_LIASSES_DEST("DET_DECLAR_ID") = _DECLARATION_DESTINATION
                        DTR_DETAILS_LIASSES_DEST("DET_LIASSE") = _LIASSE_DESTINATION
                        DTR_DETAILS_LIASSES_DEST("DET_CODE_ENREGISTREMENT") = CODE_ENREGISTREMENT
                        DTR_DETAILS_LIASSES_DEST("DET_LIBELLE_ENREGISTREMENT") = DTR_DETAILS_LIASSES_SOURCE("DET_LIBELLE_ENREGISTREMENT")
                        DTR_DETAILS_LIASSES_DEST("DET_NIVEAU") = DTR_DETAILS_LIASSES_SOURCE("DET_NIVEAU")
                        DTR_DETAILS_LIASSES_DEST("DET_CAHIER") = DTR_DETAILS_LIASSES_SOURCE("DET_CAHIER")
                        DTR_DETAILS_LIASSES_DEST("DET_SENS_N") = DTR_DETAILS_LIASSES_SOURCE("DET_SENS_N")
                        DTR_DETAILS_LIASSES_DEST("DET_SENS_N_1") = DTR_DETAILS_LIASSES_SOURCE("DET_SENS_N_1")
                        DTR_DETAILS_LIASSES_DEST("DET_SENS_N_2") = DTR_DETAILS_LIASSES_SOURCE("DET_SENS_N_2")

                    Case 1
                        'Rien à faire
                End Select

                'Enregistrement de la donnée
                Select Case NBRE
                    ' New rows are added and existing ones modified through the shared helpers,
                    ' with one helper call per source line.
                    Case 0
                        AJOUTER_ENREGISTREMENT_A_DATASET(DTR_DETAILS_LIASSES_DEST, DTS_DETAILS_LIASSES_DEST, DTT_DETAILS_LIASSES_DEST, My.Settings.lblPathMDB, TABLE_DETAILS_LIASSE)
                    Case 1
                        MODIFIER_ENREGISTREMENT_A_DATASET(DTR_DETAILS_LIASSES_DEST, DTS_DETAILS_LIASSES_DEST, DTT_DETAILS_LIASSES_DEST, My.Settings.lblPathMDB, TABLE_DETAILS_LIASSE)
                End Select
            Next


            ' The success message is shown first; frmLiasse then reinitialises its grid dataset
            ' before this dialog closes.
            MsgBox("Opération terminée avec succès !")

            'Chargement / mise à jour du dataset du formulaire pricipal
            frmLiasse.INITIALISER_DATASET_GRILLE_LIASSE()
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' A dossier change refreshes the exercise list and the company name; the declaration list
    ''' follows from the exercise combo's own handler.
    ''' </summary>
    Private Sub cmbDossiers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDossiersSource.SelectedIndexChanged
        REMPLIR_COMBO_EXERCICES(cmbDossiersSource.Text)
        REMPLIR_DESIGNATION_DOSSIER(cmbDossiersSource.Text)
    End Sub

    ''' <summary>
    ''' Rebuilds a date with the same day and month in the given year, converting the text with the
    ''' current culture's date order. When that conversion fails, for example 29 February moved to a
    ''' non-leap year, it falls back to 1 January or 31 December of that year, depending on DEBUT.
    ''' </summary>
    Private Function CONVERTIR_DATE_YEAR(ByVal DATE_A_CONVERTIR As Date, ByVal EXERCICE_NOUVEAU As String, Optional ByVal DEBUT As Boolean = True) As Date
        Dim VAL_CONV As Boolean = True
        Dim DATE_CONVERTIE As Date
        Try
            DATE_CONVERTIE = DATE_A_CONVERTIR.Day & "/" & DATE_A_CONVERTIR.Month & "/" & EXERCICE_NOUVEAU
        Catch
            Select Case DEBUT
                Case True
                    DATE_CONVERTIE = "01/01/" & EXERCICE_NOUVEAU
                Case False
                    DATE_CONVERTIE = "31/12/" & EXERCICE_NOUVEAU
            End Select
        End Try
        Return DATE_CONVERTIE
    End Function


    ''' <summary>
    ''' Declarations depend on both dossier and exercise, so they are reloaded with the current text
    ''' of both combos.
    ''' </summary>
    Private Sub cmbExerciceSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExerciceSource.SelectedIndexChanged
        REMPLIR_COMBO_DECLARATIONS(cmbDossiersSource.Text, cmbExerciceSource.Text)
    End Sub

    ''' <summary>
    ''' Updates the filing type and nature boxes for the declaration now selected, using the dossier
    ''' and exercise texts shown beside it.
    ''' </summary>
    Private Sub cmbDéclaration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDéclaration.SelectedIndexChanged
        REMPLIR_CARACTERISTIQUES_DECLARATIONS(cmbDossiersSource.Text, cmbExerciceSource.Text, cmbDéclaration.Text)
    End Sub
End Class
