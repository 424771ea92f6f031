' Handles one liasse (tax return form) for the current dossier, exercice and typed declaration
' number. It checks the number against _003_DECLARATIONS, fills the detail lines from the C2016
' template when the grid holds fewer lines than the liasse needs, shows those lines in a grid, and
' writes them out as an XML file. LIASSE_EN_COURS must be set before the form loads, because Load,
' the filling step, the audit button and the XML layout all branch on it. Control runs from a
' change of the declaration number to METTRE_A_JOUR_LES_DEUX_AUTRES_CHAMPS, which binds the grid,
' refills a short set of lines and binds again. The other buttons pass the same four keys to other
' forms. The DataSet, DataTable and DataRow fields are scratch state shared by several methods,
' and the methods shown load them before they use them.
Imports BrileVan.ConnexionBDD
Imports System.Console
Imports System.Data.SqlClient
Imports System.Xml

Public Class frmLiasse
#Region "VARIABLES"

#Region "DataSet/DataTable/DataRow"
    ''' <summary>
    ''' DTS_DETAILS_LIASSE backs the grid. INITIALISER_DATASET_GRILLE_LIASSE replaces it on every
    ''' rebind, and the grid reads the table named TABLE_DETAILS_LIASSE inside it.
    ''' </summary>
    Dim DTS_DETAILS_LIASSE As DataSet
    ''' <summary>
    ''' Dossier and exercice data are loaded only by btnGénérer, which reads a single row of each to
    ''' build the XML header.
    ''' </summary>
    Dim DTS_DOSSIERS As DataSet
    Dim DTS_EXERCICE As DataSet
    Dim DTS_TOUS_CHAMPS As DataSet

    Dim DTT_DETAILS_LIASSE As DataTable
    Dim DTT_DOSSIERS As DataTable
    Dim DTT_EXERCICE As DataTable
    ''' <summary>
    ''' Export rows come from TABLE_TOUS_CHAMPS. Each row carries its amounts together with the XML
    ''' element names those amounts are written under.
    ''' </summary>
    Dim DTT_TOUS_CHAMPS As DataTable

    ''' <summary>
    ''' The row under construction while a filling routine copies one template line. It is set to a
    ''' new row for each template line.
    ''' </summary>
    Dim DTR_DETAILS_LIASSE As DataRow
    ''' <summary>
    ''' Stays set after btnGénérer reads it, because the F60050000 element written later in the same
    ''' method takes its STE_MAT_CATEG as the categorie attribute.
    ''' </summary>
    Dim DTR_DOSSIERS As DataRow
    Dim DTR_EXERCICE As DataRow
    ''' <summary>
    ''' The export row currently being written in one of btnGénérer's passes.
    ''' </summary>
    Dim DTR_TOUS_CHAMPS As DataRow
#End Region

#Region "Constantes"
    ''' <summary>
    ''' Also used as the grid's DataMember and as the key for looking up the table in each loaded
    ''' DataSet. The DataSet returned for it must therefore hold a table of exactly this name.
    ''' </summary>
    Public Const TABLE_DETAILS_LIASSE As String = "_004_DETAILS_LIASSES"
    Const TABLE_DOSSIERS As String = "_001_SOCIETES"
    Const TABLE_EXERCICE As String = "_002_EXERCICES"
    ''' <summary>
    ''' Source of the XML export. Besides the amounts, each row has columns
    ''' OBJ_CODE_ENREGISTREMENT_BRUT_N, _AMORT_N, _NET_N and _NET_N_1 that name the element for each
    ''' amount.
    ''' </summary>
    Const TABLE_TOUS_CHAMPS As String = "_004_TOUS_LES_CHAMPS"
    ''' <summary>
    ''' Template of lines per cahier and liasse. Filling copies the code, description and niveau
    ''' from its rows. TEST_RUBRIQUE_AFFECTABLE joins to it to read OBJ_AFFECTABLE.
    ''' </summary>
    Const TABLE_ENREGISTREMENTS As String = "_000_LIASSE_ENREGISTREMENTS"
#End Region

#Region "AUTRES"
    ''' <summary>
    ''' Load assigns the grid to this field again before any of its own uses. Most grid work in this
    ''' form goes through this reference, though some methods name dtgvDétailsLiasse directly.
    ''' </summary>
    Public GRILLE_DETAILS_LIASSE As DataGridView = dtgvDétailsLiasse
    ''' <summary>
    ''' Holds a liasse code such as "F6001" or "F6004-AUT". Load reads it, so the caller must set it
    ''' before the form is shown. A code outside the six handled ones leaves NOMBRE_LIGNES_LIASSE at
    ''' 0 on first load. No row count is below 0, so no filling then happens.
    ''' </summary>
    Public LIASSE_EN_COURS As String
    ''' <summary>
    ''' The number of lines the liasse must have. A grid holding fewer lines triggers deletion of
    ''' all that declaration's lines and a full refill from the template.
    ''' </summary>
    Private NOMBRE_LIGNES_LIASSE As Integer
    ''' <summary>
    ''' Fields shared by the XML passes of btnGénérer. MONTANT_NET_N_1 is the rounded N-1 amount of
    ''' the current row. RESULTAT is the rounded amount of a special F6005 row, and SENS_RESULTAT is
    ''' its "B" or "P" sign.
    ''' </summary>
    Dim MONTANT_NET_N_1 As Double
    Dim RESULTAT As Double
    Dim SENS_RESULTAT As String


#End Region

#Region "CONSTANTES A REUTILISER POUR LES CREATIONS DE FICHIERS"
    ''' <summary>
    ''' Prefixes for opening and closing elements in the lf namespace. For example, XML_LF_DB &amp;
    ''' "Exercice" &amp; "&gt;" opens &lt;lf:Exercice&gt; and XML_LF_FN &amp; "Exercice" &amp;
    ''' "&gt;" closes it.
    ''' </summary>
    Const XML_LF_DB As String = "<lf:"
    Const XML_LF_FN As String = "</lf:"


    Const XML_DB As String = "<"
    Const XML_FN As String = ">"
    ''' <summary>
    ''' Chr(34) is the double quote placed around attribute values in the hand-built elements.
    ''' </summary>
    Const XML_GUILLEMETS As String = Chr(34)
    ''' <summary>
    ''' Declared with Dim rather than Const because StrDup is a function call, which a VB constant
    ''' expression cannot contain. Each use adds four spaces of indentation to the XML.
    ''' </summary>
    Dim XML_ESPACE4 As String = StrDup(4, " ")
#End Region
#End Region
#Region "LE FORMULAIRE ET SES CONTROLLES PARTICULIERS"


#Region "DEBUT FORMULAIRE"
    ''' <summary>
    ''' Closing the form turns the Traitements menus of the main window back on.
    ''' </summary>
    Private Sub frmLiasse_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ACTIVER_MENUS_TRAITEMENT()
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order. The liasse code picks the line count, the grid is bound so
    ''' that its columns exist, columns are styled by index, and then lines are refilled and
    ''' rebound.
    ''' </summary>
    Private Sub frmLiasse_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.MdiParent = frmPrincipal
        Me.CenterToParent()
        ' Both Enter and Escape press btnAnnuler, so either key closes the form.
        Me.AcceptButton = btnAnnuler
        Me.CancelButton = btnAnnuler

        GRILLE_DETAILS_LIASSE = dtgvDétailsLiasse

        ' Sets the expected line count for each liasse. The audit button is shown only for F6005,
        ' the liasse whose rules AUDITER_DECOMPTE checks.
        Select Case LIASSE_EN_COURS
            Case "F6001"
                NOMBRE_LIGNES_LIASSE = 68
                btnAuditerDécompte.Visible = False
            Case "F6002"
                NOMBRE_LIGNES_LIASSE = 53
                btnAuditerDécompte.Visible = False
            Case "F6003"
                NOMBRE_LIGNES_LIASSE = 89
                btnAuditerDécompte.Visible = False
            Case "F6004-AUT"
                NOMBRE_LIGNES_LIASSE = 27
                btnAuditerDécompte.Visible = False
            Case "F6004-REF"
                NOMBRE_LIGNES_LIASSE = 117
                btnAuditerDécompte.Visible = False
            Case "F6005"
                NOMBRE_LIGNES_LIASSE = 107
                btnAuditerDécompte.Visible = True

        End Select

        ' Binds first so that AutoGenerateColumns creates the table columns, which the formatting
        ' below reaches by index 0 to 20.
        INITIALISER_DATASET_GRILLE_LIASSE()

        Mise_En_forme_Grille.MISE_EN_FORME_GRILLEE(GRILLE_DETAILS_LIASSE)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(0), False, "Dossier", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(1), False, "Exercice", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(2), False, "Déclaration ID", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(3), False, "Liasse", 400, False, 1)
        ' Column 4 holds the line code and column 5 the label. EXAMINER_DETAILS_DU_MONTANT reads
        ' the code from Cells(4), so the column order of the table matters.
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(4), True, "Code", 80, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(5), True, "Libellé", 80, False, 1)

        ' F6001 passes True for its Brut and Amort columns, while the other liasses pass False.
        ' F6001 is also the only liasse whose XML export writes gross and depreciation amounts.
        Select Case LIASSE_EN_COURS
            Case "F6001"
                Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(6), True, "Brut (N)", 120, False, 3)
                Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(7), True, "Amort. (N)", 120, False, 3)
            Case Else
                Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(6), False, "Brut (N)", 120, False, 3)
                Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(7), False, "Amort. (N)", 120, False, 3)
        End Select

        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(8), True, "Net (N)", 120, False, 3)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(9), True, "Net (N-1)", 120, False, 3)
        ' Column 10 is the Niveau value that METTRE_EN_FORME_LIGNES_GRILLE_SELON_NIVEAU reads to
        ' style each row.
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(10), False, "Niveau", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(11), False, "Cahier", 70, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(12), False, "Sens N", 50, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(13), False, "Sens N-1", 50, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(14), False, "Brut (N-1)", 120, False, 3)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(15), False, "Amort. (N-1)", 120, False, 3)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(16), False, "Brut (N-2)", 120, False, 3)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(17), False, "Amort. (N-2)", 120, False, 3)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(18), False, "Net (N-2)", 120, False, 3)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(19), False, "Sens N-2", 50, False, 1)
        Mise_En_forme_Grille.GESTION_COLONNES(GRILLE_DETAILS_LIASSE.Columns(20), False, "Det Note", 50, False, 1)

        ' Long labels wrap and rows grow to fit them. The four amount columns keep fixed widths
        ' and the label column takes the remaining width.
        GRILLE_DETAILS_LIASSE.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        GRILLE_DETAILS_LIASSE.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        GRILLE_DETAILS_LIASSE.AllowUserToResizeColumns = True

        GRILLE_DETAILS_LIASSE.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        GRILLE_DETAILS_LIASSE.Columns(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        GRILLE_DETAILS_LIASSE.Columns(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        GRILLE_DETAILS_LIASSE.Columns(9).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        GRILLE_DETAILS_LIASSE.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' Shows the four visible amount columns with three decimals.
        GRILLE_DETAILS_LIASSE.Columns(6).DefaultCellStyle.Format = "# ##0.000"
        GRILLE_DETAILS_LIASSE.Columns(7).DefaultCellStyle.Format = "# ##0.000"
        GRILLE_DETAILS_LIASSE.Columns(8).DefaultCellStyle.Format = "# ##0.000"
        GRILLE_DETAILS_LIASSE.Columns(9).DefaultCellStyle.Format = "# ##0.000"

        ' Refills the lines if the declaration is already marked valid and the grid is short. The
        ' rebind that follows makes the grid show the rows now stored.
        SUPPRIMER_ENREGISTREMENTS_INITIALISER_BASE()
        INITIALISER_DATASET_GRILLE_LIASSE()

        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnImporter)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnGénérer)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnApercu)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAuditerDécompte)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnDupliquerLiasses)

        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnImporter.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnImporter.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnGénérer.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnGénérer.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAuditerDécompte.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAuditerDécompte.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnApercu.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnApercu.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnDupliquerLiasses.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnDupliquerLiasses.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub
#End Region

#Region "LORSQUE J'APPUIE SUR LE BOUTON AYANT PK F4 POUR RECHERCHE DECLAR"
    ''' <summary>
    ''' Opens the declaration picker, as F4 in the number box also does.
    ''' </summary>
    Private Sub btnRechercheDéclar_Click(sender As Object, e As EventArgs) Handles btnRechercheDéclar.Click
        LANCER_FORMULAIRE_CHOIX()

    End Sub
    ''' <summary>
    ''' Opens the picker over _003_DECLARATIONS, pre-filtered with whatever is already typed and
    ''' tagged "LIASSE" as the requester. The fields of the default instance are set before Show.
    ''' </summary>
    Private Sub LANCER_FORMULAIRE_CHOIX()
        frmListeChoix.TABLE = "_003_DECLARATIONS"
        frmListeChoix.FORMULAIRE_DEMANDEUR = "LIASSE"
        frmListeChoix.txtFiltre.Text = txtNumDéclar.Text
        frmListeChoix.Show()

    End Sub
    Private Sub txtNumDéclar_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumDéclar.KeyDown
        If e.KeyCode = Keys.F4 Then
            LANCER_FORMULAIRE_CHOIX()

        End If
    End Sub
#End Region

#Region "LORSQUE L'UTILISATEUR TAPE LE FICHIER DECLARATION EN DUR"
    ''' <summary>
    ''' Runs on every keystroke. Typing "12" looks up "1" and then "12". If "1" is a valid
    ''' declaration with a short grid, its lines are filled before "12" is checked.
    ''' </summary>
    Private Sub txtNumDéclar_TextChanged(sender As Object, e As EventArgs) Handles txtNumDéclar.TextChanged
        METTRE_A_JOUR_LES_DEUX_AUTRES_CHAMPS()

    End Sub
#End Region

#Region "BOUTON POUR QUITTER"
    Private Sub btnAnnuler_Click(sender As Object, e As EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub
#End Region

#Region "LORSQUE L'UTILISATEUR VEUT SUPPRIMER LES LIGNES DU DATASET"
    ''' <summary>
    ''' Fills the lines one template row at a time through AJOUTER_ENREGISTREMENT_A_DATASET.
    ''' SUPPRIMER_ENREGISTREMENTS_INITIALISER_BASE calls the NOUVELLE_METHODE variant instead.
    ''' </summary>
    Private Sub SUPPRIMER_ENREGISTREMENTS_INITIALISER_BASE_ANCIENNE_METHODE()
        ' Acts only once the declaration number has been found, which
        ' METTRE_A_JOUR_LES_DEUX_AUTRES_CHAMPS signals by showing picDeclarationGood.
        If picDeclarationGood.Visible = True Then

            Select Case LIASSE_EN_COURS
                Case "F6001"
                    NOMBRE_LIGNES_LIASSE = 68
                Case "F6002"
                    NOMBRE_LIGNES_LIASSE = 53
                Case "F6003"
                    NOMBRE_LIGNES_LIASSE = 89
                Case "F6004-AUT"
                    NOMBRE_LIGNES_LIASSE = 27
                Case "F6004-REF"
                    NOMBRE_LIGNES_LIASSE = 117
                Case "F6005"
                    NOMBRE_LIGNES_LIASSE = 107

            End Select

            ' Compares against the grid as last bound, so the grid must show this declaration's
            ' lines. For F6002, 40 rows is below 53, so every line for the four keys is deleted
            ' and the whole template is written again; none of the earlier amounts survive.
            If GRILLE_DETAILS_LIASSE.RowCount < NOMBRE_LIGNES_LIASSE Then
                'ON SUPPRIME LES ENREGISTREMENTS DE LA LIASSE DE CE DOSSIER
                ConnexionBDD.SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, TABLE_DETAILS_LIASSE, _
                                                                 "DET_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                                                 "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, _
                                                                 "DET_DECLAR_ID", "=", txtNumDéclar.Text, _
                                                                 "DET_LIASSE", "=", LIASSE_EN_COURS)


                ' Reloads the now-empty selection so that NewRow below gets the table's schema.
                DTS_DETAILS_LIASSE = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE_DETAILS_LIASSE, _
                                                      "DET_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                                      "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, _
                                                      "DET_DECLAR_ID", "=", txtNumDéclar.Text, _
                                                      "DET_LIASSE", "=", LIASSE_EN_COURS)
                DTT_DETAILS_LIASSE = DTS_DETAILS_LIASSE.Tables(TABLE_DETAILS_LIASSE)

                Dim DTS_LIASSE_ENREGISTREMENTS As DataSet
                Dim DTT_LIASSE_ENREGISTREMENTS As DataTable
                Dim DTR_LIASSE_ENREGISTREMENTS As DataRow

                ' The template lines are those of cahier C2016 for this liasse.
                DTS_LIASSE_ENREGISTREMENTS = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE_ENREGISTREMENTS, _
                                                              "OBJ_CAHIER", "=", "C2016", "OBJ_LIASSE", "=", LIASSE_EN_COURS)
                DTT_LIASSE_ENREGISTREMENTS = DTS_LIASSE_ENREGISTREMENTS.Tables(TABLE_ENREGISTREMENTS)

                For i As Integer = 0 To DTT_LIASSE_ENREGISTREMENTS.Rows.Count - 1
                    DTR_LIASSE_ENREGISTREMENTS = DTT_LIASSE_ENREGISTREMENTS.Rows(i)

                    ' Only the keys, code, label and niveau are filled; every other column keeps
                    ' its default.
                    DTR_DETAILS_LIASSE = DTT_DETAILS_LIASSE.NewRow
                    DTR_DETAILS_LIASSE("DET_DOSSIER") = My.Settings.lblCodeDossier
                    DTR_DETAILS_LIASSE("DET_EXERCICE") = My.Settings.lblExercice_En_Cours
                    DTR_DETAILS_LIASSE("DET_DECLAR_ID") = txtNumDéclar.Text
                    DTR_DETAILS_LIASSE("DET_LIASSE") = LIASSE_EN_COURS
                    DTR_DETAILS_LIASSE("DET_CODE_ENREGISTREMENT") = DTR_LIASSE_ENREGISTREMENTS("OBJ_CODE_ENREGISTREMENT")
                    DTR_DETAILS_LIASSE("DET_LIBELLE_ENREGISTREMENT") = DTR_LIASSE_ENREGISTREMENTS("OBJ_DESCRIPTION")
                    DTR_DETAILS_LIASSE("DET_NIVEAU") = DTR_LIASSE_ENREGISTREMENTS("OBJ_NIVEAU")


                    DTS_DETAILS_LIASSE.Dispose()
                    ConnexionBDD.AJOUTER_ENREGISTREMENT_A_DATASET(DTR_DETAILS_LIASSE, _
                                                                  DTS_DETAILS_LIASSE, DTT_DETAILS_LIASSE, _
                                                                  My.Settings.lblPathMDB, TABLE_DETAILS_LIASSE)
                    ' Clears the shared row reference before the next template line builds a new
                    ' one.
                    DTR_DETAILS_LIASSE = Nothing

                Next


            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the lines by building every row in memory and inserting them all in one call, instead
    ''' of one write per row.
    ''' </summary>
    Private Sub SUPPRIMER_ENREGISTREMENTS_INITIALISER_BASE_NOUVELLE_METHODE()
        If picDeclarationGood.Visible = True Then

            Select Case LIASSE_EN_COURS
                Case "F6001"
                    NOMBRE_LIGNES_LIASSE = 68
                Case "F6002"
                    NOMBRE_LIGNES_LIASSE = 53
                Case "F6003"
                    NOMBRE_LIGNES_LIASSE = 89
                Case "F6004-AUT"
                    NOMBRE_LIGNES_LIASSE = 27
                Case "F6004-REF"
                    NOMBRE_LIGNES_LIASSE = 117
                Case "F6005"
                    NOMBRE_LIGNES_LIASSE = 107

            End Select

            ' Applies the same threshold test as the row-by-row routine. A grid already at or
            ' above the expected count is left untouched.
            If GRILLE_DETAILS_LIASSE.RowCount < NOMBRE_LIGNES_LIASSE Then
                'ON SUPPRIME LES ENREGISTREMENTS DE LA LIASSE DE CE DOSSIER
                ConnexionBDD.SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, "_004_DETAILS_LIASSES", _
                                                                 "DET_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                                                 "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, _
                                                                 "DET_DECLAR_ID", "=", txtNumDéclar.Text, _
                                                                 "DET_LIASSE", "=", LIASSE_EN_COURS)

                Dim DTT_DETAILS_LIASSE_TEMPO As New DataTable
                DTT_DETAILS_LIASSE_TEMPO.Dispose()
                DTT_DETAILS_LIASSE_TEMPO.Clear()

                ' Gives the in-memory table the same columns as _004_DETAILS_LIASSES, so the rows
                ' built below can be inserted as they are.
                ConnexionBDD.CréerTableIdentiqueAccess(DTT_DETAILS_LIASSE_TEMPO, My.Settings.lblPathMDB, "<MOT_DE_PASSE_BASE>", "_004_DETAILS_LIASSES")

                Dim DTR_LIASSE_ENREGISTREMENTS As DataRow

                Dim DTT_LIASSE_ENREGISTREMENTS_TEMPO As New DataTable
                DTT_LIASSE_ENREGISTREMENTS_TEMPO.Dispose()
                DTT_LIASSE_ENREGISTREMENTS_TEMPO.Clear()


                Dim CLAUSE_WHERE As String
                ' Doubles any quote in the liasse code so it stays inside the literal. With no
                ' wildcard in the pattern, LIKE matches the whole value, so "F6004-AUT" gives
                ' OBJ_LIASSE LIKE 'F6004-AUT'.
                CLAUSE_WHERE = "OBJ_CAHIER LIKE 'C2016' AND OBJ_LIASSE LIKE '" & Replace(LIASSE_EN_COURS, "'", "''") & "'"

                ' Loads only the matching template rows, into a table shaped like
                ' _000_LIASSE_ENREGISTREMENTS.
                ConnexionBDD.CréerTableIdentiqueAccessAvecDonnées(DTT_LIASSE_ENREGISTREMENTS_TEMPO, _
                                                 My.Settings.lblPathMDB, "<MOT_DE_PASSE_BASE>", "_000_LIASSE_ENREGISTREMENTS", _
                                                 CLAUSE_WHERE)

                ' Produces one detail line per template row, so a template of 117 rows for
                ' F6004-REF yields 117 new lines.
                For i As Integer = 0 To DTT_LIASSE_ENREGISTREMENTS_TEMPO.Rows.Count - 1
                    DTR_LIASSE_ENREGISTREMENTS = DTT_LIASSE_ENREGISTREMENTS_TEMPO.Rows(i)

                    DTR_DETAILS_LIASSE = DTT_DETAILS_LIASSE_TEMPO.NewRow
                    DTR_DETAILS_LIASSE("DET_DOSSIER") = My.Settings.lblCodeDossier
                    DTR_DETAILS_LIASSE("DET_EXERCICE") = My.Settings.lblExercice_En_Cours
                    DTR_DETAILS_LIASSE("DET_DECLAR_ID") = txtNumDéclar.Text
                    DTR_DETAILS_LIASSE("DET_LIASSE") = LIASSE_EN_COURS
                    DTR_DETAILS_LIASSE("DET_CODE_ENREGISTREMENT") = DTR_LIASSE_ENREGISTREMENTS("OBJ_CODE_ENREGISTREMENT")
                    DTR_DETAILS_LIASSE("DET_LIBELLE_ENREGISTREMENT") = DTR_LIASSE_ENREGISTREMENTS("OBJ_DESCRIPTION")
                    DTR_DETAILS_LIASSE("DET_NIVEAU") = DTR_LIASSE_ENREGISTREMENTS("OBJ_NIVEAU")

                    ' New lines start at zero for every amount of N, N-1 and N-2, belong to cahier
                    ' C2016, and have each sens set to "VIDE".
                    DTR_DETAILS_LIASSE("DET_BRUT_N") = "0"
                    DTR_DETAILS_LIASSE("DET_AMORT_N") = "0"
                    DTR_DETAILS_LIASSE("DET_NET_N") = "0"
                    DTR_DETAILS_LIASSE("DET_BRUT_N_1") = "0"
                    DTR_DETAILS_LIASSE("DET_AMORT_N_1") = "0"
                    DTR_DETAILS_LIASSE("DET_NET_N_1") = "0"
                    DTR_DETAILS_LIASSE("DET_BRUT_N_2") = "0"
                    DTR_DETAILS_LIASSE("DET_AMORT_N_2") = "0"
                    DTR_DETAILS_LIASSE("DET_NET_N_2") = "0"
                    DTR_DETAILS_LIASSE("DET_CAHIER") = "C2016"
                    DTR_DETAILS_LIASSE("DET_SENS_N") = "VIDE"
                    DTR_DETAILS_LIASSE("DET_SENS_N_1") = "VIDE"
                    DTR_DETAILS_LIASSE("DET_SENS_N_2") = "VIDE"

                    ' A row that cannot be added shows its error, and the loop moves on to the
                    ' next template line. The insert below may then carry fewer lines than the
                    ' template.
                    Try
                        DTT_DETAILS_LIASSE_TEMPO.Rows.Add(DTR_DETAILS_LIASSE)

                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try


                Next

                'ON INSERE CETTE TABLE TEMPO DANS LE MDB ACCESS
                ConnexionBDD.InsertDataFromDataTable(DTT_DETAILS_LIASSE_TEMPO, My.Settings.lblPathMDB, "<MOT_DE_PASSE_BASE>", "_004_DETAILS_LIASSES")

            End If
        End If

    End Sub
    ''' <summary>
    ''' The single entry point for filling; both Load and METTRE_A_JOUR_LES_DEUX_AUTRES_CHAMPS call
    ''' it.
    ''' </summary>
    Private Sub SUPPRIMER_ENREGISTREMENTS_INITIALISER_BASE()
        SUPPRIMER_ENREGISTREMENTS_INITIALISER_BASE_NOUVELLE_METHODE()

    End Sub
#End Region

#Region "INITIALISER LE DATASET DE LA GRILLE DE DETAILS_LIASSE"
    ''' <summary>
    ''' Loads this dossier, exercice, declaration and liasse's lines in ascending code order and
    ''' rebinds the grid. AUDITER_DECOMPTE reads rows by position and so depends on this order.
    ''' </summary>
    Sub INITIALISER_DATASET_GRILLE_LIASSE()

        '**********DECLARATION DU DATASET LIE A LA GRILLE**********************
        DTS_DETAILS_LIASSE = ConnexionBDD.DTS_ORDERBY(My.Settings.lblPathMDB, TABLE_DETAILS_LIASSE, _
                                                      "DET_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                                      "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, _
                                                      "DET_DECLAR_ID", "=", txtNumDéclar.Text, _
                                                      "DET_LIASSE", "=", LIASSE_EN_COURS, , , , , , , , , , "DET_CODE_ENREGISTREMENT", "ASC")

        ' AutoGenerateColumns builds the columns from the table. The header texts and widths are
        ' set once in Load, not by this method.
        With GRILLE_DETAILS_LIASSE
            .AutoGenerateColumns = True
            .DataSource = DTS_DETAILS_LIASSE
            .DataMember = TABLE_DETAILS_LIASSE

        End With
    End Sub

#End Region
    ''' <summary>
    ''' Styles each row from its Niveau cell in column 10. An exception on any row shows its message
    ''' and leaves the remaining rows unstyled.
    ''' </summary>
    Private Sub METTRE_EN_FORME_LIGNES_GRILLE_SELON_NIVEAU()
        Try

            Dim I As Integer

            Dim NIVEAU_LIGNE As String

            For I = 0 To GRILLE_DETAILS_LIASSE.Rows.Count - 1
                NIVEAU_LIGNE = GRILLE_DETAILS_LIASSE.Rows(I).Cells(10).Value.ToString
                MISE_EN_FORME_LIGNE_SELON_Niveau(GRILLE_DETAILS_LIASSE, I, NIVEAU_LIGNE)

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

#Region "METTRE A JOUR LES TROIS AUTRES CHAMPS CONNEXES"
    ''' <summary>
    ''' Looks up the typed number among the declarations of this dossier and exercice. If found, it
    ''' copies the filing type and nature from the first matching row, marks the number valid,
    ''' enables the actions, then binds, fills if short and binds again. If not found, it clears and
    ''' disables everything and binds, showing only lines stored under the unknown number.
    ''' </summary>
    Private Sub METTRE_A_JOUR_LES_DEUX_AUTRES_CHAMPS()

        Dim DTS_DECLARATIONS As DataSet
        Dim DTT_DECLARATIONS As DataTable

        DTS_DECLARATIONS = ConnexionBDD.DTS(My.Settings.lblPathMDB, "_003_DECLARATIONS", _
                                            "DECL_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                            "DECL_EXERCICE", "=", My.Settings.lblExercice_En_Cours, _
                                            "DECL_ID", "=", txtNumDéclar.Text)

        DTT_DECLARATIONS = DTS_DECLARATIONS.Tables("_003_DECLARATIONS")

        If DTT_DECLARATIONS.Rows.Count > 0 Then
            cmbTypeDépôt.Text = DTT_DECLARATIONS.Rows(0)("DECL_TYPE_ACTE")
            cmbNatureDépôt.Text = DTT_DECLARATIONS.Rows(0)("DECL_NATURE_ACTE")
            ' picDeclarationGood must be visible before SUPPRIMER_ENREGISTREMENTS_INITIALISER_BASE
            ' runs, since that routine does nothing while it is hidden.
            picDeclarationGood.Visible = True
            picDeclarationError.Visible = False
            btnImporter.Enabled = True
            btnGénérer.Enabled = True
            btnApercu.Enabled = True
            btnDupliquerLiasses.Enabled = True

            ' The first bind gives the filling test this declaration's row count; without it the
            ' count would come from the previously typed number. The second bind shows what the
            ' filling stored.
            INITIALISER_DATASET_GRILLE_LIASSE()
            SUPPRIMER_ENREGISTREMENTS_INITIALISER_BASE()
            INITIALISER_DATASET_GRILLE_LIASSE()

        Else
            ' With no match, the combos are emptied, so a later export would find "" for type and
            ' nature.
            cmbTypeDépôt.Text = ""
            cmbNatureDépôt.Text = ""
            picDeclarationGood.Visible = False
            picDeclarationError.Visible = True
            btnImporter.Enabled = False
            btnGénérer.Enabled = False
            btnApercu.Enabled = False
            btnDupliquerLiasses.Enabled = False
            INITIALISER_DATASET_GRILLE_LIASSE()


        End If
    End Sub

    ''' <summary>
    ''' Turns back on the Traitements menu and the six liasse toolbar entries of the main window.
    ''' </summary>
    Sub ACTIVER_MENUS_TRAITEMENT()
        frmPrincipal.mnuTraitements.Enabled = True
        frmPrincipal.tlstrpF6001.Enabled = True
        frmPrincipal.tlstrpF6002.Enabled = True
        frmPrincipal.tlstrpF6003.Enabled = True
        frmPrincipal.tlstrpF6004AUT.Enabled = True
        frmPrincipal.tlstrpF6004REF.Enabled = True
        frmPrincipal.tlstrpF6005.Enabled = True

    End Sub
#End Region
#End Region

#Region "IMPORTER LES DONNEES D'EXCEL"
    ''' <summary>
    ''' Passes the liasse and declaration to the import form through its fields before showing it.
    ''' </summary>
    Private Sub btnImporter_Click(sender As Object, e As EventArgs) Handles btnImporter.Click
        frmImportExcel.LIASSE = LIASSE_EN_COURS
        frmImportExcel.DECLARATION_ID = txtNumDéclar.Text
        frmImportExcel.Show()
    End Sub
#End Region

#Region "VISUALISER LA LIASSE EN PDF"
    ''' <summary>
    ''' Hands the PDF preview to the main window, with the same liasse and declaration.
    ''' </summary>
    Private Sub btnApercu_Click(sender As Object, e As EventArgs) Handles btnApercu.Click
        frmPrincipal.VISUALISER_LIASSE(LIASSE_EN_COURS, txtNumDéclar.Text)
    End Sub
#End Region

#Region "GENERER LES FICHIERS XML DE LA LIASSE"
    ''' <summary>
    ''' Writes the liasse as XML. Guards run first: the edition check, the dossier limits of two
    ''' editions, and for F6005 a confirmation when audit marks remain. Header values are then built
    ''' from the dossier and exercice rows, and the user picks a file. The Details section is
    ''' written from TABLE_TOUS_CHAMPS in code order.
    ''' </summary>
    Private Sub btnGénérer_Click(sender As Object, e As EventArgs) Handles btnGénérer.Click

        ' Running totals for the F6005 result block, N in F6005095x and N-1 in F6005195x. The
        ' fourth is computed as the first plus the second minus the third.
        Dim F60050951 As Double = 0
        Dim F60050952 As Double = 0
        Dim F60050953 As Double = 0
        Dim F60050954 As Double = 0

        Dim F60051951 As Double = 0
        Dim F60051952 As Double = 0
        Dim F60051953 As Double = 0
        Dim F60051954 As Double = 0



        ' The stored edition value must equal MD55 of "PME", "GROUP" or "PRO". Any other value
        ' stops here with a message.
        If Not (My.Settings.lblEMPType = MD55("PME") Or My.Settings.lblEMPType = MD55("GROUP") Or My.Settings.lblEMPType = MD55("PRO")) Then
            MsgBox("Vous devrez avoir une version définitive pour pouvoir générer les fichiers de la liasse fiscale." & vbCrLf &
                   "N'hésitez pas à nous contacter.")
            Exit Sub
        End If

        ' "PME" may export only dossier D001, and "GROUP" only D001, D002 and D003. "PRO" has no
        ' dossier limit in this method.
        If My.Settings.lblEMPType = MD55("PME") Then
            If My.Settings.lblCodeDossier <> "D001" Then
                MsgBox("La version 'PME' ne vous permet de générer que les liasses du dossier 'D001'. " & vbCrLf & "Commandez une version plus puissante.")
                Exit Sub
            End If
        End If

        If My.Settings.lblEMPType = MD55("GROUP") Then
            If My.Settings.lblCodeDossier <> "D001" And
               My.Settings.lblCodeDossier <> "D002" And
                My.Settings.lblCodeDossier <> "D003" Then
                MsgBox("La version 'GROUP' ne vous permet de générer que les liasses des dossiers 'D001' 'D002' et 'D003'. " & vbCrLf & "Commandez une version plus puissante.")
                Exit Sub
            End If
        End If

        ' Counts rows whose code cell is red; any such row requires a Yes to continue. In this
        ' form only AUDITER_DECOMPTE colours code cells red.
        If LIASSE_EN_COURS = "F6005" Then
            Dim I_F6005 As Integer = 0
            For D As Integer = 0 To dtgvDétailsLiasse.RowCount - 1
                If dtgvDétailsLiasse("DET_CODE_ENREGISTREMENT", D).Style.ForeColor = Drawing.Color.Red Then
                    I_F6005 += 1
                End If
            Next

            If I_F6005 > 0 Then
                Dim Ret As Integer = MsgBox("Il existe des lignes comortant, à priori, des erreurs." & vbCrLf & "Etes vous sûrs de vouloir continuer ?", MsgBoxStyle.YesNo, My.Application.Info.AssemblyName)
                If Ret <> vbYes Then Exit Sub
            End If
        End If

        Dim CODE_SEQUENCE As String
        ' Keeps five characters, so "F6004-AUT" and "F6004-REF" both give "F6004". This code names
        ' the file, the stylesheet, the schema and the root element.
        CODE_SEQUENCE = Strings.Left(LIASSE_EN_COURS, 5)


        ' Rows(0) assumes the dossier exists. An empty result throws, and no file is written.
        DTS_DOSSIERS = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE_DOSSIERS, "STE_ID", "=", My.Settings.lblCodeDossier)
        DTT_DOSSIERS = DTS_DOSSIERS.Tables(TABLE_DOSSIERS)
        DTR_DOSSIERS = DTT_DOSSIERS.Rows(0)

        Dim MATFISCAL As String
        Dim NOMESOCIETE As String
        Dim ACTIVITEPRINCIPALE As String
        Dim ADRESSESOCIETE As String

        NOMESOCIETE = DTR_DOSSIERS("STE_RAISON")

        ' Pads the matricule to 7 digits and the establishment number to 3, around the key, TVA
        ' and category. Matricule "12345", key "K", TVA "A", category "M" and establishment "1"
        ' give "0012345KAM001".
        MATFISCAL = Strings.Right("0000000" & DTR_DOSSIERS("STE_MAT_MATRICULE"), 7) & _
                    DTR_DOSSIERS("STE_MAT_CLEF") & _
                    DTR_DOSSIERS("STE_MAT_TVA") & _
                    DTR_DOSSIERS("STE_MAT_CATEG") & _
                    Strings.Right("000" & DTR_DOSSIERS("STE_MAT_ETAB"), 3)

        ACTIVITEPRINCIPALE = DTR_DOSSIERS("STE_ACTIVITE")
        ADRESSESOCIETE = DTR_DOSSIERS("STE_AD_RUE")

        Dim ANNEEEXERCICE As String
        Dim DATEDEBUTEXERCICE As String
        Dim DATEFINEXERCICE As String
        Dim NATUREDEP As String
        Dim TYPEDEP As String
        Dim FORME_JURIDIQUE As String
        Dim MATFISCAL_SANS_CATEGORIE As String


        ' The exercice keys both the exercice lookup and the export query, and also appears in the
        ' file name.
        ANNEEEXERCICE = My.Settings.lblExercice_En_Cours

        ' Matricule plus key only, which is "0012345K" in the example above; this value goes into
        ' the file name.
        MATFISCAL_SANS_CATEGORIE = Strings.Right("0000000" & DTR_DOSSIERS("STE_MAT_MATRICULE"), 7) & DTR_DOSSIERS("STE_MAT_CLEF")
        ' Category P or C maps to "PP", M to "SC", and any other value to "SP". The result is
        ' written as codeformejuridique on the F60050000 element.
        Select Case DTR_DOSSIERS("STE_MAT_CATEG")
            Case "P", "C"
                FORME_JURIDIQUE = "PP"
            Case "M"
                FORME_JURIDIQUE = "SC"
            Case Else
                FORME_JURIDIQUE = "SP"
        End Select


        DTS_EXERCICE = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE_EXERCICE, "EXE_DOSSIER", "=", My.Settings.lblCodeDossier, "EXE_EXERCICE", "=", ANNEEEXERCICE)

        DTT_EXERCICE = DTS_EXERCICE.Tables(TABLE_EXERCICE)
        ' Like the dossier, the exercice row must exist, or Rows(0) throws before the dialog
        ' opens.
        DTR_EXERCICE = DTT_EXERCICE.Rows(0)

        ' Pads the day and month to two digits and the year to four, giving dd/mm/yyyy text for
        ' the header.
        DATEDEBUTEXERCICE = Strings.Right("00" & CStr(DateAndTime.Day(DTR_EXERCICE("EXE_DEBUT"))), 2) & "/" & Strings.Right("00" & CStr(DateAndTime.Month(DTR_EXERCICE("EXE_DEBUT"))), 2) & "/" & Strings.Right("0000" & CStr(DateAndTime.Year(DTR_EXERCICE("EXE_DEBUT"))), 4)
        DATEFINEXERCICE = Strings.Right("00" & CStr(DateAndTime.Day(DTR_EXERCICE("EXE_FIN"))), 2) & "/" & Strings.Right("00" & CStr(DateAndTime.Month(DTR_EXERCICE("EXE_FIN"))), 2) & "/" & Strings.Right("0000" & CStr(DateAndTime.Year(DTR_EXERCICE("EXE_FIN"))), 4)
        ' Only the leading character of each combo is kept. frmDeclare files the nature in
        ' DECL_TYPE_ACTE and the type in DECL_NATURE_ACTE, so the type combo holds "D" or "P" and
        ' the nature combo "0", "1" or "2". An empty combo gives "".
        TYPEDEP = Strings.Left(cmbTypeDépôt.Text, 1)
        NATUREDEP = Strings.Left(cmbNatureDépôt.Text, 1)

        Dim NOM_FICHIER As String
        ' For F6004-REF and the example above, the name is "F6004-0012345K-" followed by the
        ' exercice and ".xml".
        NOM_FICHIER = CODE_SEQUENCE & "-" & MATFISCAL_SANS_CATEGORIE & "-" & ANNEEEXERCICE & ".xml"

        SaveFileDialog1.Title = "   Enregistrer sous ..."
        SaveFileDialog1.FileName = NOM_FICHIER
        SaveFileDialog1.FilterIndex = 1
        ' Cancelling the dialog ends the method without writing anything.
        If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then


            Dim OSW As IO.StreamWriter
            ' File.CreateText overwrites an existing file and writes UTF-8 without a byte order
            ' mark, matching the encoding the first line declares.
            OSW = IO.File.CreateText(SaveFileDialog1.FileName.ToString)
            Dim CHAINE As String

            CHAINE = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>"
            OSW.WriteLine(CHAINE)

            ' Points viewers at CODE_SEQUENCE.xsl. The root names CODE_SEQUENCE.xsd as its schema,
            ' so both follow the five-character code.
            CHAINE = "<?xml-stylesheet type=" & Chr(34) & "text/xsl" & Chr(34) & _
                                     " href=" & Chr(34) & CODE_SEQUENCE & ".xsl" & Chr(34) & "?>"
            OSW.WriteLine(CHAINE)

            CHAINE = XML_LF_DB & CODE_SEQUENCE & _
                        " xmlns:lf=" & Chr(34) & "http://www.impots.finances.gov.tn/liasse" & Chr(34) & _
                        " xmlns:vc=" & Chr(34) & "http://www.w3.org/2007/XMLSchema-versioning" & Chr(34) & _
                        " xmlns:xsi=" & Chr(34) & "http://www.w3.org/2001/XMLSchema-instance" & Chr(34) & _
                        " xsi:schemaLocation=" & Chr(34) & "http://www.impots.finances.gov.tn/liasse" & _
                        " " & CODE_SEQUENCE & ".xsd" & Chr(34) & ">"


            OSW.WriteLine(CHAINE)


            ' VersionDocument is always written as "1".
            OSW.WriteLine(XML_ESPACE4 & XML_LIGNE_DETAIL("VersionDocument", "1"))

            OSW.WriteLine(XML_ESPACE4 & "<lf:Entete>")

            ' Header values pass through XML_LIGNE_DETAIL, so an ampersand in the company name or
            ' address is written as an entity.
            OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL("MatriculeFiscalDeclarant", MATFISCAL))
            OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL("NometPrenomouRaisonSociale", NOMESOCIETE))
            OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL("Activite", ACTIVITEPRINCIPALE))
            OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL("Adresse", ADRESSESOCIETE))
            OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL("Exercice", ANNEEEXERCICE))
            OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL("DateDebutExercice", DATEDEBUTEXERCICE))
            OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL("DateClotureExercice", DATEFINEXERCICE))
            ' ActeDeDepot receives the type digit (0/1/2) and NatureDepot the nature letter (D/P).
            OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL("ActeDeDepot", NATUREDEP))
            OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL("NatureDepot", TYPEDEP))

            OSW.WriteLine(XML_ESPACE4 & "</lf:Entete>")

            OSW.WriteLine(XML_ESPACE4 & "<lf:Details>")

            'ON AFFECTE LA REQUETTE AU DATASET
            DTS_TOUS_CHAMPS = ConnexionBDD.DTS_ORDERBY(My.Settings.lblPathMDB, TABLE_TOUS_CHAMPS, _
                                                       "DET_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                                       "DET_EXERCICE", "=", ANNEEEXERCICE, _
                                                       "DET_DECLAR_ID", "=", txtNumDéclar.Text, _
                                                       "DET_LIASSE", "=", LIASSE_EN_COURS, , , , , , , , , , "DET_CODE_ENREGISTREMENT", "ASC")


            DTT_TOUS_CHAMPS = DTS_TOUS_CHAMPS.Tables(TABLE_TOUS_CHAMPS)


            ' F6001 writes four passes over all rows, grouped by column rather than by row. Every
            ' gross N element comes first, then every depreciation N, net N and net N-1, each
            ' under the element name stored for that column.
            Select Case LIASSE_EN_COURS
                Case "F6001"
                    For I8 As Integer = 0 To DTT_TOUS_CHAMPS.Rows.Count - 1
                        DTR_TOUS_CHAMPS = DTT_TOUS_CHAMPS.Rows(I8)
                        Dim F60010101 As Double

                        Try
                            ' Amounts go out in thousandths as whole numbers, so 1234.5678 becomes
                            ' 1234568. A null or non-numeric amount makes the multiplication
                            ' throw, and 0 is written instead.
                            F60010101 = Math.Round(DTR_TOUS_CHAMPS("DET_BRUT_N") * 1000)
                        Catch ex As Exception
                            F60010101 = 0
                        End Try

                        ' Each row adds one element per pass, so a table of 68 rows gives 272
                        ' elements inside Details.
                        OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL(DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_BRUT_N"), F60010101))

                    Next


                    For I9 As Integer = 0 To DTT_TOUS_CHAMPS.Rows.Count - 1
                        DTR_TOUS_CHAMPS = DTT_TOUS_CHAMPS.Rows(I9)

                        Dim F60010201 As Double

                        Try
                            F60010201 = Math.Round(DTR_TOUS_CHAMPS("DET_AMORT_N") * 1000)
                        Catch ex As Exception
                            F60010201 = 0
                        End Try

                        OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL(DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_AMORT_N"), F60010201))

                    Next

                    For I10 As Integer = 0 To DTT_TOUS_CHAMPS.Rows.Count - 1
                        DTR_TOUS_CHAMPS = DTT_TOUS_CHAMPS.Rows(I10)

                        Dim F60010601 As Double

                        Try
                            F60010601 = Math.Round(DTR_TOUS_CHAMPS("DET_NET_N") * 1000)
                        Catch ex As Exception
                            F60010601 = 0
                        End Try

                        OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL(DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_NET_N"), F60010601))

                    Next

                    For I11 As Integer = 0 To DTT_TOUS_CHAMPS.Rows.Count - 1
                        DTR_TOUS_CHAMPS = DTT_TOUS_CHAMPS.Rows(I11)

                        Dim F60011001 As Double

                        Try
                            F60011001 = Math.Round(DTR_TOUS_CHAMPS("DET_NET_N_1") * 1000)
                        Catch ex As Exception
                            F60011001 = 0
                        End Try

                        OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL(DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_NET_N_1"), F60011001))

                    Next

                ' Every other liasse writes two passes, net N and then net N-1. Rows whose code
                ' matches one of the F6005 result codes below get special output; every other row
                ' gives one element under its net element name.
                Case Else

                    ' Each pass starts its result totals from zero.
                    F60050951 = 0
                    F60050952 = 0
                    F60050953 = 0
                    F60050954 = 0

                    For I As Integer = 0 To DTT_TOUS_CHAMPS.Rows.Count - 1


                        DTR_TOUS_CHAMPS = DTT_TOUS_CHAMPS.Rows(I)


                        ' Holds DET_NET_N scaled by 1000. Case Else writes
                        ' it under the row's net N element name.
                        Dim MONTANT_NET_N As Double
                        Try
                            MONTANT_NET_N = Math.Round(DTR_TOUS_CHAMPS("DET_NET_N") * 1000)
                        Catch ex As Exception
                            MONTANT_NET_N = 0
                        End Try

                        Select Case DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT")
                            ' Written as an empty element carrying the category and legal-form
                            ' attributes instead of an amount.
                            Case "F60050000"
                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LF_DB & _
                                              DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_NET_N") & _
                                              " categorie=" & XML_GUILLEMETS & DTR_DOSSIERS("STE_MAT_CATEG") & XML_GUILLEMETS & _
                                              " codeformejuridique=" & XML_GUILLEMETS & FORME_JURIDIQUE & XML_GUILLEMETS & "/" & XML_FN)
                            ' Writes nothing, because the F60050001 element is produced by the
                            ' F60050002 row.
                            Case "F60050001"

                            Case "F60050002"
                                Try
                                    ' A zero or positive result is "B" and a negative one "P", so
                                    ' -2500 gives <lf:F60050001 resultat="P" F60050002="-2500"/>.
                                    ' The value is kept in F60050951 for the sum at F60050056.
                                    RESULTAT = Math.Round(DTR_TOUS_CHAMPS("DET_NET_N") * 1000)
                                Catch ex As Exception
                                    RESULTAT = 0
                                End Try

                                If RESULTAT >= 0 Then
                                    SENS_RESULTAT = "B"
                                Else
                                    SENS_RESULTAT = "P"
                                End If
                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & "<lf:F60050001 resultat=" & XML_GUILLEMETS & SENS_RESULTAT & XML_GUILLEMETS & " F60050002=" & XML_GUILLEMETS & RESULTAT & XML_GUILLEMETS & "/>")

                                F60050951 = RESULTAT
                            ' Also stored in F60050952, then written like an ordinary row.
                            Case "F60050045"
                                Try
                                    RESULTAT = Math.Round(DTR_TOUS_CHAMPS("DET_NET_N") * 1000)
                                Catch ex As Exception
                                    RESULTAT = 0
                                End Try
                                F60050952 = RESULTAT

                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL(DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_NET_N"), MONTANT_NET_N))

                            ' Also stored in F60050953, the term subtracted at F60050056.
                            Case "F60050054"

                                Try
                                    RESULTAT = Math.Round(DTR_TOUS_CHAMPS("DET_NET_N") * 1000)
                                Catch ex As Exception
                                    RESULTAT = 0
                                End Try

                                F60050953 = RESULTAT
                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL(DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_NET_N"), MONTANT_NET_N))

                            ' Writes nothing, because F60050055 is produced by the F60050056 row.
                            Case "F60050055"

                            Case "F60050056"
                                Dim SENS_F60050955 As String

                                ' With 951 = 10000, 952 = 2000 and 953 = 15000, the sum is -3000.
                                ' F60050055 is then written with resultat "P" and F60050955
                                ' "-3000", followed by F60050056's own element. A code absent from
                                ' the data leaves its term at 0.
                                F60050954 = F60050951 + F60050952 - F60050953

                                Try
                                    RESULTAT = Math.Round(DTR_TOUS_CHAMPS("DET_NET_N") * 1000)
                                Catch ex As Exception
                                    RESULTAT = 0
                                End Try
                                If F60050954 >= 0 Then
                                    SENS_F60050955 = "B"
                                Else
                                    SENS_F60050955 = "P"
                                End If
                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & "<lf:F60050055 resultat=" & XML_GUILLEMETS & SENS_F60050955 & XML_GUILLEMETS & " F60050955=" & XML_GUILLEMETS & F60050954 & XML_GUILLEMETS & "/>")

                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL(DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_NET_N"), MONTANT_NET_N))

                            Case Else
                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL(DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_NET_N"), MONTANT_NET_N))

                        End Select

                    Next

                    ' The second pass mirrors the first over DET_NET_N_1. It writes F60051001 and
                    ' F60051055 in place of F60050001 and F60050055 and uses each row's N-1
                    ' element names.
                    F60051951 = 0
                    F60051952 = 0
                    F60051953 = 0
                    F60051954 = 0

                    For I As Integer = 0 To DTT_TOUS_CHAMPS.Rows.Count - 1


                        DTR_TOUS_CHAMPS = DTT_TOUS_CHAMPS.Rows(I)


                        Try
                            ' Uses the same rounding as for N, but stores the result in the class
                            ' field MONTANT_NET_N_1 rather than a local.
                            MONTANT_NET_N_1 = Math.Round(DTR_TOUS_CHAMPS("DET_NET_N_1") * 1000)
                        Catch ex As Exception
                            MONTANT_NET_N_1 = 0
                        End Try

                        Select Case DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT")
                            Case "F60050000"
                                ' The F60050000 element appears again here, named from the row's
                                ' N-1 element column.
                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LF_DB & _
                                              DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_NET_N_1") & _
                                              " categorie=" & XML_GUILLEMETS & DTR_DOSSIERS("STE_MAT_CATEG") & XML_GUILLEMETS & _
                                              " codeformejuridique=" & XML_GUILLEMETS & FORME_JURIDIQUE & XML_GUILLEMETS & "/" & XML_FN)

                            Case "F60050001"

                            Case "F60050002"
                                Try
                                    RESULTAT = Math.Round(DTR_TOUS_CHAMPS("DET_NET_N_1") * 1000)
                                Catch ex As Exception
                                    RESULTAT = 0
                                End Try

                                If RESULTAT >= 0 Then
                                    SENS_RESULTAT = "B"
                                Else
                                    SENS_RESULTAT = "P"
                                End If
                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & "<lf:F60051001 resultat=" & XML_GUILLEMETS & SENS_RESULTAT & XML_GUILLEMETS & " F60051002=" & XML_GUILLEMETS & RESULTAT & XML_GUILLEMETS & "/>")

                                F60051951 = RESULTAT

                            Case "F60050045"
                                Try
                                    RESULTAT = Math.Round(DTR_TOUS_CHAMPS("DET_NET_N_1") * 1000)
                                Catch ex As Exception
                                    RESULTAT = 0
                                End Try
                                F60051952 = RESULTAT

                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL(DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_NET_N_1"), MONTANT_NET_N_1))

                            Case "F60050054"

                                Try
                                    RESULTAT = Math.Round(DTR_TOUS_CHAMPS("DET_NET_N_1") * 1000)
                                Catch ex As Exception
                                    RESULTAT = 0
                                End Try

                                F60051953 = RESULTAT
                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL(DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_NET_N_1"), MONTANT_NET_N_1))

                            Case "F60050055"

                            Case "F60050056"
                                Dim SENS_F60051955 As String

                                ' Computes the same sum as in the N pass, from the N-1 totals.
                                F60051954 = F60051951 + F60051952 - F60051953

                                Try
                                    RESULTAT = Math.Round(DTR_TOUS_CHAMPS("DET_NET_N_1") * 1000)
                                Catch ex As Exception
                                    RESULTAT = 0
                                End Try
                                If F60051954 >= 0 Then
                                    SENS_F60051955 = "B"
                                Else
                                    SENS_F60051955 = "P"
                                End If
                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & "<lf:F60051055 resultat=" & XML_GUILLEMETS & SENS_F60051955 & XML_GUILLEMETS & " F60051955=" & XML_GUILLEMETS & F60051954 & XML_GUILLEMETS & "/>")

                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL(DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_NET_N_1"), MONTANT_NET_N_1))

                            Case Else
                                OSW.WriteLine(XML_ESPACE4 & XML_ESPACE4 & XML_LIGNE_DETAIL(DTR_TOUS_CHAMPS("OBJ_CODE_ENREGISTREMENT_NET_N_1"), MONTANT_NET_N_1))

                        End Select

                    Next

            End Select

            ' Closes Details and then the root element named after CODE_SEQUENCE.
            OSW.WriteLine(XML_ESPACE4 & "</lf:Details>")

            OSW.WriteLine(XML_LF_FN & CODE_SEQUENCE & XML_FN)

            ' Close flushes the written lines and releases the file.
            OSW.Close()

        End If

    End Sub

    ''' <summary>
    ''' Wraps a value in an lf-prefixed element: ("VersionDocument", "1") gives
    ''' &lt;lf:VersionDocument&gt;1&lt;/lf:VersionDocument&gt;. Numbers passed in are turned into
    ''' text by VB conversion, so -1500 is written as -1500. Characters that XML reserves, as in
    ''' "Dupont &amp; Fils", are written as entities.
    ''' </summary>
    Function XML_LIGNE_DETAIL(ByRef LIBELLE_LIGNE As String, _
                              ByRef VALUE_LIGNE As String) As String

        ' Only the value is escaped; the element name is used as given, so it must already be a
        ' valid XML name. Assigning to the function name sets the result, and Return passes the
        ' same string.
        XML_LIGNE_DETAIL = XML_LF_DB & LIBELLE_LIGNE & ">" & System.Security.SecurityElement.Escape(VALUE_LIGNE) & XML_LF_FN & LIBELLE_LIGNE & ">"
        Return "" & XML_LIGNE_DETAIL & ""
    End Function

#End Region

#Region "AIDE VIDEO"
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        frmVideoHelp.THEME = "IMPORTER"
        frmVideoHelp.Show()
    End Sub
#End Region

#Region "AUDITER LES DECOMPTES"
    ''' <summary>
    ''' Checks F6005 lines by grid position, relying on the ascending code order; positions 56 to
    ''' 101 are reported as F60050056 to F60050101. For N and for N-1 separately, the first rule in
    ''' the ElseIf chain that applies marks red every nonzero line it covers and writes the rule in
    ''' the comment column. Red is never cleared here, so marks from an earlier run remain.
    ''' </summary>
    Private Sub AUDITER_DECOMPTE(GRILLE As DataGridView)
        ' The arrays run from 0 to 108, which covers the 107 F6005 lines. A grid with more than
        ' 109 rows makes the copy loop throw.
        Dim CODE_LIGNE(108) As String
        Dim MONTANT_N(108) As Double
        Dim MONTANT_N_1(108) As Double
        Dim I As Integer, J As Integer, K As Integer, L As Integer, M As Integer, N As Integer, O As Integer, P As Integer, Q As Integer, R As Integer, S As Integer

        ' The comment column is added once, beside the 21 columns of the bound table.
        If GRILLE.ColumnCount = 21 Then
            ' An unbound column: its text lives only in the grid and is not saved with the lines.
            GRILLE.Columns.Add("COMMENTAIRE", "Commentaire")
            GRILLE.Columns("COMMENTAIRE").Width = 250
        End If

        For I = 0 To GRILLE.RowCount - 1
            CODE_LIGNE(I) = GRILLE.Item("DET_CODE_ENREGISTREMENT", I).Value
            ' Each amount is converted to Double as it is copied, so a null amount cannot convert
            ' and throws.
            MONTANT_N(I) = GRILLE.Item("DET_NET_N", I).Value
            MONTANT_N_1(I) = GRILLE.Item("DET_NET_N_1", I).Value
        Next

        ' With F60050002 = 1000, F60050045 = 500 and F60050054 = 2000, the total is -500, so every
        ' nonzero line from 56 to 101 is marked. The later rules in the chain are not checked once
        ' one applies.
        If MONTANT_N(2) + MONTANT_N(45) - MONTANT_N(54) < 0 Then
            For J = 56 To 101
                If MONTANT_N(J) <> 0 Then
                    GRILLE.Item("DET_NET_N", J).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_CODE_ENREGISTREMENT", J).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_LIBELLE_ENREGISTREMENT", J).Style.ForeColor = Color.Red
                    GRILLE.Item("COMMENTAIRE", J).Value = "Si le Résultat Fiscal est déficitaire, toutes les lignes de F60050056 à F60050101 doivent contenir des 'zéros'."
                End If
            Next
        ElseIf MONTANT_N(63) + MONTANT_N(64) - MONTANT_N(65) < 0 Then
            For K = 66 To 101
                If MONTANT_N(K) <> 0 Then
                    GRILLE.Item("DET_NET_N", K).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_CODE_ENREGISTREMENT", K).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_LIBELLE_ENREGISTREMENT", K).Style.ForeColor = Color.Red
                    GRILLE.Item("COMMENTAIRE", K).Value = "Si F60050063 + F60050064 - F60050065 < 0, les valeurs de F60050066 à F60050101 doivent être des 'zéros'."
                End If
            Next
        ElseIf MONTANT_N(63) + MONTANT_N(64) - MONTANT_N(65) - MONTANT_N(66) < 0 Then
            For L = 67 To 101
                If MONTANT_N(L) <> 0 Then
                    GRILLE.Item("DET_NET_N", L).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_CODE_ENREGISTREMENT", L).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_LIBELLE_ENREGISTREMENT", L).Style.ForeColor = Color.Red
                    GRILLE.Item("COMMENTAIRE", L).Value = "Si F60050063 + F60050064 - F60050065 - F60050066 < 0, les valeurs de F60050067 à F60050101 doivent être des 'zéros'."
                End If
            Next
        ElseIf MONTANT_N(63) + MONTANT_N(64) - MONTANT_N(65) - MONTANT_N(66) - MONTANT_N(67) < 0 Then
            For M = 68 To 101
                If MONTANT_N(M) <> 0 Then
                    GRILLE.Item("DET_NET_N", M).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_CODE_ENREGISTREMENT", M).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_LIBELLE_ENREGISTREMENT", M).Style.ForeColor = Color.Red
                    GRILLE.Item("COMMENTAIRE", M).Value = "Si F60050063 + F60050064 - F60050065 - F60050066 - F60050067 < 0, les valeurs de F60050068 à F60050101 doivenet être des 'zéros'."
                End If
            Next
        ElseIf MONTANT_N(98) < 0 Then
            For N = 99 To 101
                If MONTANT_N(N) <> 0 Then
                    GRILLE.Item("DET_NET_N", N).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_CODE_ENREGISTREMENT", N).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_LIBELLE_ENREGISTREMENT", N).Style.ForeColor = Color.Red
                    GRILLE.Item("COMMENTAIRE", N).Value = "Si F60050098  < 0, les valeurs de F60050099 à F60050101 doivenet être des 'zéros'."
                End If
            Next
        End If

        ' Runs the same rule chain on the N-1 column, marking DET_NET_N_1 instead of DET_NET_N.
        ' Both chains write to the same comment cell, so when both flag a line the N-1 text
        ' replaces the N text.
        If MONTANT_N_1(2) + MONTANT_N_1(45) - MONTANT_N_1(54) < 0 Then
            For O = 56 To 101
                If MONTANT_N_1(O) <> 0 Then
                    GRILLE.Item("DET_NET_N_1", O).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_CODE_ENREGISTREMENT", O).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_LIBELLE_ENREGISTREMENT", O).Style.ForeColor = Color.Red
                    GRILLE.Item("COMMENTAIRE", O).Value = "Si le Résultat Fiscal est déficitaire, toutes les lignes de F60050056 à F60050101 doivent contenir des 'zéros'."
                End If
            Next
        ElseIf MONTANT_N_1(63) + MONTANT_N_1(64) - MONTANT_N_1(65) < 0 Then
            For P = 66 To 101
                If MONTANT_N_1(P) <> 0 Then
                    GRILLE.Item("DET_NET_N_1", P).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_CODE_ENREGISTREMENT", P).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_LIBELLE_ENREGISTREMENT", P).Style.ForeColor = Color.Red
                    GRILLE.Item("COMMENTAIRE", P).Value = "Si F60050063 + F60050064 - F60050065 < 0, les valeurs de F60050066 à F60050101 doivent être des 'zéros'."
                End If
            Next
        ElseIf MONTANT_N_1(63) + MONTANT_N_1(64) - MONTANT_N_1(65) - MONTANT_N_1(66) < 0 Then
            For Q = 67 To 101
                If MONTANT_N_1(Q) <> 0 Then
                    GRILLE.Item("DET_NET_N_1", Q).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_CODE_ENREGISTREMENT", Q).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_LIBELLE_ENREGISTREMENT", Q).Style.ForeColor = Color.Red
                    GRILLE.Item("COMMENTAIRE", Q).Value = "Si F60050063 + F60050064 - F60050065 - F60050066 < 0, les valeurs de F60050067 à F60050101 doivent être des 'zéros'."
                End If
            Next
        ElseIf MONTANT_N_1(63) + MONTANT_N_1(64) - MONTANT_N_1(65) - MONTANT_N_1(66) - MONTANT_N_1(67) < 0 Then
            For R = 68 To 101
                If MONTANT_N_1(R) <> 0 Then
                    GRILLE.Item("DET_NET_N_1", R).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_CODE_ENREGISTREMENT", R).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_LIBELLE_ENREGISTREMENT", R).Style.ForeColor = Color.Red
                    GRILLE.Item("COMMENTAIRE", R).Value = "Si F60050063 + F60050064 - F60050065 - F60050066 - F60050067 < 0, les valeurs de F60050068 à F60050101 doivenet être des 'zéros'."
                End If
            Next
        ElseIf MONTANT_N_1(98) < 0 Then
            For S = 99 To 101
                If MONTANT_N_1(S) <> 0 Then
                    GRILLE.Item("DET_NET_N_1", S).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_CODE_ENREGISTREMENT", S).Style.ForeColor = Color.Red
                    GRILLE.Item("DET_LIBELLE_ENREGISTREMENT", S).Style.ForeColor = Color.Red
                    GRILLE.Item("COMMENTAIRE", S).Value = "Si F60050098  < 0, les valeurs de F60050099 à F60050101 doivenet être des 'zéros'."
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' The button is visible only for F6005, as set in Load.
    ''' </summary>
    Private Sub btnAuditerDécompte_Click(sender As Object, e As EventArgs) Handles btnAuditerDécompte.Click
        AUDITER_DECOMPTE(dtgvDétailsLiasse)
    End Sub
#End Region

#Region "DUPLIQUER UNE LIASSE"
    ''' <summary>
    ''' Passes the current dossier, liasse, exercice and declaration to frmDupliquer as the
    ''' destination of the copy.
    ''' </summary>
    Private Sub btnDupliquerLiasses_Click(sender As Object, e As EventArgs) Handles btnDupliquerLiasses.Click
        frmDupliquer.DOSSIER_DESTINATION = My.Settings.lblCodeDossier
        frmDupliquer.LIASSE_DESTINATION = LIASSE_EN_COURS
        frmDupliquer.EXERCICE_DESTINATION = My.Settings.lblExercice_En_Cours
        frmDupliquer.DECLARATION_DESTINATION = txtNumDéclar.Text
        frmDupliquer.Show()

    End Sub

#End Region

#Region "EXAMINER LES DETAILS DU MONTANT ET SES COMPONENTS BRUT AMORT NET NB N/N-1/N-2"


    ''' <summary>
    ''' Opens the breakdown form for the current cell. The cell's amount column gives a period and a
    ''' kind: a cell in DET_AMORT_N_1 sends "N_1" and "PROV", while a non-amount column sends "" for
    ''' both.
    ''' </summary>
    Private Sub EXAMINER_DETAILS_DU_MONTANT()
        ' Closing the default instance first means the frmDétailsDuMontant reference below creates
        ' a fresh form that carries the filters set here.
        frmDétailsDuMontant.Close()

        Dim N_N_1_N_2 As Object

        ' Column 4 holds the line code. CurrentRow must be set, otherwise this line throws.
        Dim CODE_LIASSE As String = dtgvDétailsLiasse.CurrentRow.Cells(4).Value
        Dim COLONNE As String = dtgvDétailsLiasse.Columns(dtgvDétailsLiasse.CurrentCell.ColumnIndex).Name

        frmDétailsDuMontant._STE_ID_FILTRE = My.Settings.lblCodeDossier
        frmDétailsDuMontant._EXERCICE_FILTRE = My.Settings.lblExercice_En_Cours
        frmDétailsDuMontant._DECLARATION_FILTRE = txtNumDéclar.Text

        frmDétailsDuMontant._CODE_LIASSE = CODE_LIASSE

        Select Case COLONNE
            Case "DET_BRUT_N"
                N_N_1_N_2 = "N"
                frmDétailsDuMontant._COLONNE = "BRUT"

            Case "DET_AMORT_N"
                N_N_1_N_2 = "N"
                frmDétailsDuMontant._COLONNE = "PROV"

            Case "DET_NET_N"
                N_N_1_N_2 = "N"
                frmDétailsDuMontant._COLONNE = "NET"

            Case "DET_BRUT_N_1"
                N_N_1_N_2 = "N_1"
                frmDétailsDuMontant._COLONNE = "BRUT"

            Case "DET_AMORT_N_1"
                N_N_1_N_2 = "N_1"
                frmDétailsDuMontant._COLONNE = "PROV"

            Case "DET_NET_N_1"
                N_N_1_N_2 = "N_1"
                frmDétailsDuMontant._COLONNE = "NET"

            Case "DET_BRUT_N_2"
                N_N_1_N_2 = "N_2"
                frmDétailsDuMontant._COLONNE = "BRUT"

            Case "DET_AMORT_N_2"
                N_N_1_N_2 = "N_2"
                frmDétailsDuMontant._COLONNE = "PROV"

            Case "DET_NET_N_2"
                N_N_1_N_2 = "N_2"
                frmDétailsDuMontant._COLONNE = "NET"

            Case Else
                N_N_1_N_2 = ""
                frmDétailsDuMontant._COLONNE = ""

        End Select

        ' The period text chosen above goes to _BALANCE_N_N_1, and the kind to _COLONNE.
        frmDétailsDuMontant._BALANCE_N_N_1 = N_N_1_N_2

        frmDétailsDuMontant.Show()


    End Sub

    Private Sub dtgvDétailsLiasse_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgvDétailsLiasse.CellDoubleClick
        ' A double-click on a column header (row -1) examines no line.
        If e.RowIndex < 0 Then Exit Sub
        EXAMINER_DETAILS_DU_MONTANT()
    End Sub
#End Region

    ''' <summary>
    ''' Returns True only when exactly one line of this declaration with the given code joins to a
    ''' C2016 template line marked affectable. No match or several matches give False.
    ''' </summary>
    Private Function TEST_RUBRIQUE_AFFECTABLE(PATH As String, STE_ID As String, EXERCICE As String, DECL_ID As String, RUBRIQUE_ID As String, LIASSE As String) As Boolean


        Dim SQLREQUETTE As String
        Dim DTS_SET As DataSet
        Dim DTT_TABLE As DataTable
        Dim TEST_AFFECTABLE As Boolean = False

        ' Each value is embedded as a quoted literal with quotes doubled, so D'1 is sent as
        ' 'D''1'.
        SQLREQUETTE = " SELECT  " & vbTab & "[_004_DETAILS_LIASSES].DET_DOSSIER, " & _
                        vbTab & "[_004_DETAILS_LIASSES].DET_EXERCICE, " & _
                        vbTab & "[_004_DETAILS_LIASSES].DET_DECLAR_ID, " & _
                        vbTab & "[_004_DETAILS_LIASSES].DET_LIASSE, " & _
                        vbTab & "[_004_DETAILS_LIASSES].DET_CODE_ENREGISTREMENT, " & _
                        vbTab & "[_000_LIASSE_ENREGISTREMENTS].OBJ_CAHIER, " & _
                        vbTab & "[_000_LIASSE_ENREGISTREMENTS].OBJ_AFFECTABLE " & _
                        " FROM " & vbTab & "_004_DETAILS_LIASSES LEFT JOIN _000_LIASSE_ENREGISTREMENTS ON [_004_DETAILS_LIASSES].DET_CODE_ENREGISTREMENT = [_000_LIASSE_ENREGISTREMENTS].OBJ_CODE_ENREGISTREMENT " & _
                        " WHERE " & vbTab & "((([_004_DETAILS_LIASSES].DET_DOSSIER)='" & Replace(STE_ID, "'", "''") & "') " & _
                        vbTab & "AND (([_004_DETAILS_LIASSES].DET_EXERCICE)='" & Replace(EXERCICE, "'", "''") & "') " & _
                        vbTab & "AND (([_004_DETAILS_LIASSES].DET_DECLAR_ID)='" & Replace(DECL_ID, "'", "''") & "') " & _
                        vbTab & "AND (([_004_DETAILS_LIASSES].DET_CODE_ENREGISTREMENT)='" & Replace(RUBRIQUE_ID, "'", "''") & "') " & _
                        vbTab & "AND (([_000_LIASSE_ENREGISTREMENTS].OBJ_CAHIER)='C2016') " & _
                        vbTab & "AND (([_000_LIASSE_ENREGISTREMENTS].OBJ_AFFECTABLE)=True))"

        ' The result is read under TABLE_ENREGISTREMENTS because that is the table name given to
        ' DTS_SQL_PERSONNALISE.
        DTS_SET = ConnexionBDD.DTS_SQL_PERSONNALISE(PATH, SQLREQUETTE, TABLE_ENREGISTREMENTS)
        DTT_TABLE = DTS_SET.Tables(TABLE_ENREGISTREMENTS)

        ' Two or more rows count as not affectable, just like no row.
        Select Case DTT_TABLE.Rows.Count
            Case 0
                TEST_AFFECTABLE = False
            Case 1
                TEST_AFFECTABLE = True
            Case Else
                TEST_AFFECTABLE = False

        End Select
        Return TEST_AFFECTABLE

    End Function

    Private Sub METTRE_EN_FORME_RUBRIQUES_AFFECTABLES(PATH As String, STE_ID As String, EXERCICE As String, DECL_ID As String, RUBRIQUE_ID As String, LIASSE As String)
        For I As Integer = 0 To dtgvDétailsLiasse.Rows.Count - 1
            If TEST_RUBRIQUE_AFFECTABLE(PATH, STE_ID, EXERCICE, DECL_ID, RUBRIQUE_ID, LIASSE) = True Then
            End If

        Next
    End Sub

    ''' <summary>
    ''' MultiSelect is turned on first, since without it selecting one row would drop the previous
    ''' selection.
    ''' </summary>
    Public Sub SELECTIONNER_TOUT()
        dtgvDétailsLiasse.MultiSelect = True
        Try
            For Each ROW As DataGridViewRow In dtgvDétailsLiasse.Rows
                ROW.Selected = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Selects every row so that GetClipboardContent returns the whole grid, then places it on the
    ''' clipboard. A clipboard failure is shown in a message box instead of propagating.
    ''' </summary>
    Public Sub COPYY()
        SELECTIONNER_TOUT()

        Dim ContentOfMemory As DataObject
        ContentOfMemory = dtgvDétailsLiasse.GetClipboardContent

        Try
            Clipboard.SetDataObject(ContentOfMemory)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A context-menu entry that copies the whole grid.
    ''' </summary>
    Private Sub CopierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopierToolStripMenuItem.Click
        COPYY()
    End Sub
    ''' <summary>
    ''' A context-menu entry; any error while opening the breakdown, such as having no current row,
    ''' is shown rather than thrown.
    ''' </summary>
    Private Sub ExaminerLeDétailBalanceDuMntantToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExaminerLeDétailBalanceDuMntantToolStripMenuItem.Click
        Try
            EXAMINER_DETAILS_DU_MONTANT()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


End Class
