' Copies the referential text and bases of measurement of one _007_INFOS_COMPLEM row, and all
' _007_NOTES_PRINCIP rows, from a source to a destination, and fills grids and form controls from
' the notes, principles and declaration tables. Most methods build a SELECT with escaped keys and
' load it through DTS_SQL_PERSONNALISE into the shared DTS_, DTT_, DTR_ and SQL_ variables, so
' each call overwrites what the previous one left there. Rows are saved through AJOUTER_ or
' MODIFIER_ENREGISTREMENT_A_DATASET. DUPLIQUER_REFERENTIEL_BASES_DE_DOSSIER reads the source row
' before reloading those variables for the destination, then may run
' DUPLIQUER_PRINCIPES_A_PARTIR_DE_DOSSIER.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmElaborationEF
    Inherits System.Windows.Forms.Form

    ' =======================================================================================================================================
    ' DECLARATION DE FICHIERS (003)
    ' __DECLARATIONS


    ' NUMERO DE DECLARATION (007)
    '_007_DECLAR_NOTES

    ' INFORMATIONS COMPLEMENTAIRES (007)
    '_007_INFOS_COMPLEM

    'NOTES COMPLEMENTAIRES (007)
    '_007_NOTES_PRINCIP

    Public Sub DUPLIQUER_REFERENTIEL_BASES_DE_DOSSIER(ByVal _PATH As String,
                                                       ByVal _DOSSIER_SOURCE As String, ByVal _EXERCICE_SOURCE As String, ByVal _DECLARATION_SOURCE As String,
                                                       ByVal _DOSSIER_DEST As String, ByVal _EXERCICE_DEST As String, ByVal _DECLARATION_DEST As String,
                                                       ByVal _REF As Boolean, ByVal _BASE As Boolean, ByVal _NOTES As Boolean, ByVal PROGRESSB As ProgressBar,
                                                       ByVal _DOSSIER_MODELE As String)

        ' Plain locals hold the two texts so they survive the disposal of the source DataSet and
        ' the reload of the shared variables for the destination.
        Dim BASE_MESURES As String
        Dim REFERENTIEL_TEXTE As String

        'METTRE A JOUR LA PROGRESSBAR
        Try
            ' The halfway mark is set before any query; the Try swallows any failure here, such as
            ' a PROGRESSB of Nothing.
            PROGRESSB.Value = 50
            PROGRESSB.Refresh()
        Catch ex As Exception
        End Try
        '___________________________________________________________________________________________________________________________________________________________
        ' RECUPERER LES INFOS DANS LA TABLE 007 LIKE MODELE DE NOTES (INFORMATIONS COMPLEMENTAIRES) MODELE
        SQL_007_INFOS_COMPLEM = " SELECT _007_INFOS_COMPLEM.* " & _
                    "FROM _007_INFOS_COMPLEM " & _
                    "WHERE IC_STE_ID LIKE '" & Replace(_DOSSIER_SOURCE, "'", "''") & "'"
        ' Quotes in the company key are doubled so the value stays inside one SQL string literal;
        ' every query in this file escapes its keys the same way.
        DTS_007_INFOS_COMPLEM = DTS_SQL_PERSONNALISE(_PATH, SQL_007_INFOS_COMPLEM, TABLE_007_INFOS_COMPLEM)
        DTT_007_INFOS_COMPLEM = DTS_007_INFOS_COMPLEM.Tables(TABLE_007_INFOS_COMPLEM)

        ' VERIFIER PAR BUG 
        If DTT_007_INFOS_COMPLEM.Rows.Count < 1 Then
            ' With no source row nothing is written and control jumps to fin, so the bar stays at
            ' 50 and the notes are not copied either.
            MsgBox("Ce modèle ne contient pas de données.")
            GoTo fin
        End If

        ' Only the first matching row is used as the source.
        DTR_007_INFOS_COMPLEM = DTT_007_INFOS_COMPLEM.Rows(0)

        ' A blank row (never saved) holds NULL texts: they are taken as empty texts.
        REFERENTIEL_TEXTE = DTR_007_INFOS_COMPLEM("IC_STE_REFERENTIEL_TEXTE") & ""
        BASE_MESURES = DTR_007_INFOS_COMPLEM("IC_STE_BASES_MESURES") & ""
        ' The two texts are already copied into locals, so the source DataSet can be released
        ' before the shared variables are reused below.
        DTS_007_INFOS_COMPLEM.Dispose()
        DTT_007_INFOS_COMPLEM.Dispose()

        ' ICI TRAITER LE CAS D'UN DOSSIER SANS ENREGISTREMENT DANS LA TABLE INFOS COMPLEMENTAIRES
        SQL_007_INFOS_COMPLEM = " SELECT _007_INFOS_COMPLEM.* " & _
                    "FROM _007_INFOS_COMPLEM " & _
                    "WHERE IC_STE_ID LIKE '" & Replace(_DOSSIER_DEST, "'", "''") & "'"

        ' The same shared variables are now filled with the destination company's rows.
        DTS_007_INFOS_COMPLEM = DTS_SQL_PERSONNALISE(_PATH, SQL_007_INFOS_COMPLEM, TABLE_007_INFOS_COMPLEM)
        DTT_007_INFOS_COMPLEM = DTS_007_INFOS_COMPLEM.Tables(TABLE_007_INFOS_COMPLEM)

        ' For "DOSSIER" the destination's first row is edited; for "MODELE" a new row is prepared
        ' when the destination has none. Any other value selects no destination row here and saves
        ' nothing below.
        Select Case _DOSSIER_MODELE
            Case "DOSSIER"
                ' ON EST SUR DOSSIER --> C'EST ENREGISTREMENT MODIFICATION
                DTR_007_INFOS_COMPLEM = DTT_007_INFOS_COMPLEM.Rows(0)
            Case "MODELE"
                ' ON EST SUR MODELE --> C'EST ENREGISTREMENT EN MODELE
                If DTT_007_INFOS_COMPLEM.Rows.Count < 1 Then
                    ' NewRow only builds a detached row; it is stored by
                    ' AJOUTER_ENREGISTREMENT_A_DATASET below, after its key is set.
                    DTR_007_INFOS_COMPLEM = DTT_007_INFOS_COMPLEM.NewRow
                Else
                    DTR_007_INFOS_COMPLEM = DTT_007_INFOS_COMPLEM.Rows(0)
                End If
        End Select



        ' Only the parts flagged by _REF and _BASE are overwritten; the other column keeps the
        ' destination's current value, or the new row's default. With _REF True and _BASE False,
        ' for example, the referential text is copied and the bases are left as they are.
        If _REF = True Then DTR_007_INFOS_COMPLEM("IC_STE_REFERENTIEL_TEXTE") = REFERENTIEL_TEXTE
        If _BASE = True Then DTR_007_INFOS_COMPLEM("IC_STE_BASES_MESURES") = BASE_MESURES

        ' The save mirrors the row choice above: an existing row is modified, while a new template
        ' row is added.
        Select Case _DOSSIER_MODELE
            Case "DOSSIER"
                ' ON EST SUR DOSSIER --> C'EST ENREGISTREMENT MODIFICATION
                MODIFIER_ENREGISTREMENT_A_DATASET(DTR_007_INFOS_COMPLEM, DTS_007_INFOS_COMPLEM, DTT_007_INFOS_COMPLEM, _PATH, TABLE_007_INFOS_COMPLEM)
            Case "MODELE"
                ' ON EST SUR MODELE --> C'EST ENREGISTREMENT EN MODELE
                If DTT_007_INFOS_COMPLEM.Rows.Count < 1 Then
                    ' The key is set only on a new row; an existing row already carries it.
                    DTR_007_INFOS_COMPLEM("IC_STE_ID") = _DOSSIER_DEST
                    AJOUTER_ENREGISTREMENT_A_DATASET(DTR_007_INFOS_COMPLEM, DTS_007_INFOS_COMPLEM, DTT_007_INFOS_COMPLEM, _PATH, TABLE_007_INFOS_COMPLEM)
                Else
                    MODIFIER_ENREGISTREMENT_A_DATASET(DTR_007_INFOS_COMPLEM, DTS_007_INFOS_COMPLEM, DTT_007_INFOS_COMPLEM, _PATH, TABLE_007_INFOS_COMPLEM)
                End If
        End Select

        'REMPLIR LES CHAMPS (UPDATE LAYOUT)
        ' Only a company destination is the one on screen; a template's row is not shown.
        If _DOSSIER_MODELE = "DOSSIER" Then IC_REMPLIR_LES_CHAMPS(_PATH, _DOSSIER_DEST, Me.txtCapital, Me.txtRégime, Me.txtEffectif, Me.txtCrééLe, Me.txtActivitéLe, Me.txtDescriptionMemo, Me.txtReferentielMemo, Me.txtBasesMemo, Me.picIMG1, Me.txtIMG1légende, Me.chkIMG1Ignorer, Me.picIMG2, Me.txtIMG2légende, Me.chkIMG2Ignorer)

        ' LES NOTES
        If _NOTES = True Then
            'TRAITEMENT DES NOTES
            DUPLIQUER_PRINCIPES_A_PARTIR_DE_DOSSIER(_PATH, _DOSSIER_SOURCE, _EXERCICE_SOURCE, _DECLARATION_SOURCE, _DOSSIER_DEST, _EXERCICE_DEST, _DECLARATION_DEST, Nothing)

        End If

        ' This point is reached only when the source row existed; the notes step, if it ran, has
        ' already finished.
        Try
            PROGRESSB.Value = 100
            PROGRESSB.Refresh()
        Catch ex As Exception

        End Try
        '___________________________________________________________________________________________________________________________________________________________



fin:

    End Sub

    ''' <summary>
    ''' Loads every row of the named table with no filter and returns how many there are; any
    ''' failure during the load gives 0. _TABLE serves both as the table name in the SQL and as the
    ''' DataSet table name.
    ''' </summary>
    Private Function NOMBRE_ENREGISTREMENTS(ByVal _PATH As String, ByVal _TABLE As String) As Integer

        ' RETURNER LE NOMBRE DE LIGNES EXISTANTE SDANS LA TABLE DE DONNEES
        Dim _VALEUR As Integer = 0


        Try
            ' DECLARATION DES VARIABLES
            Dim DTS As DataSet
            Dim DTT As DataTable
            Dim SQL As String

            SQL = " SELECT " & _TABLE & ".* " & _
                        "FROM " & _TABLE & ""

            DTS = DTS_SQL_PERSONNALISE(_PATH, SQL, _TABLE)
            DTT = DTS.Tables(_TABLE)

            _VALEUR = DTT.Rows.Count

        Catch ex As Exception
        End Try
        Return _VALEUR
    End Function

    ''' <summary>
    ''' Binds the notes of one company, year and declaration to a grid, ordered by note ID, and
    ''' seeds them first when none exist.
    ''' </summary>
    Public Sub REMPLIR_GRILLE_LISTE_NOTES(ByVal _PATH As String, ByVal _DOSSIER As String, ByVal _EXERCICE As String, ByVal _DECLARATION As String, ByVal _DTGV As DataGridView)

        SQL_007_DECLAR_NOTES = " SELECT _007_DECLAR_NOTES.* " & _
                                "FROM _007_DECLAR_NOTES " & _
                                "WHERE DEC_NOTE_STE_ID LIKE '" & Replace(_DOSSIER, "'", "''") & "' " & _
                                "AND DEC_NOTE_EXERC LIKE '" & Replace(_EXERCICE, "'", "''") & "' " & _
                                "AND DEC_NOTE_DECL LIKE '" & Replace(_DECLARATION, "'", "''") & "' " & _
                                "ORDER BY DEC_NOTE_NOTE_ID ASC"

        DTS_007_DECLAR_NOTES = DTS_SQL_PERSONNALISE(_PATH, SQL_007_DECLAR_NOTES, TABLE_007_DECLAR_NOTES) 'INITIALISER CETTE METHODE EST INDISPENSABLE (filtrage)
        DTT_007_DECLAR_NOTES = DTS_007_DECLAR_NOTES.Tables(TABLE_007_DECLAR_NOTES)


        ' SI C'EST UN DOSSIER NOUVELLEMENT CREE LA TABLE NOTES EST VIDE ET IL FAUT DONC LA REMPLIR AVEC DES INFORMATIONS 
        If DTT_007_DECLAR_NOTES.Rows.Count < 1 Then
            ' The query text is kept in a local so the re-read below uses this company's filter
            ' even if the copy reassigns the shared SQL variable. The copy takes its source from
            ' the fixed key passed below.
            Dim SQL_NOTES As String = SQL_007_DECLAR_NOTES
            DUPLIQUER_NOTES_007_DECLAR_NOTES_DE_D000(_PATH, "D000", "2019", "DECL-2019-01", _DOSSIER, _EXERCICE, _DECLARATION, Nothing)
            ' The notes just copied are read again.
            DTS_007_DECLAR_NOTES = DTS_SQL_PERSONNALISE(_PATH, SQL_NOTES, TABLE_007_DECLAR_NOTES)
        End If

        ' Columns are generated from the DataSet table named by DataMember, so the grid shows
        ' every column that the SELECT * returns.
        With _DTGV
            .AutoGenerateColumns = True

            'REMPLIR LE DATAGRID PAR UN DATASET
            .DataSource = DTS_007_DECLAR_NOTES
            .DataMember = TABLE_007_DECLAR_NOTES
        End With
    End Sub

    ''' <summary>
    ''' The binding matches the notes grid but lists principles; there is no seeding, so an empty
    ''' result leaves an empty grid.
    ''' </summary>
    Public Sub REMPLIR_GRILLE_LISTE_PRINCIPES(ByVal _PATH As String, ByVal _DOSSIER As String, ByVal _EXERCICE As String, ByVal _DECLARATION As String, ByVal _DTGV As DataGridView)

        SQL_007_NOTES_PRINCIP = " SELECT _007_NOTES_PRINCIP.* " & _
                                "FROM _007_NOTES_PRINCIP " & _
                                "WHERE NOTE_PRIN_STE LIKE '" & Replace(_DOSSIER, "'", "''") & "' " & _
                                "AND NOTE_PRIN_EXE LIKE '" & Replace(_EXERCICE, "'", "''") & "' " & _
                                "AND NOTE_PRIN_DEC LIKE '" & Replace(_DECLARATION, "'", "''") & "' " & _
                                "ORDER BY NOTE_PRIN_ID ASC"
        DTS_007_NOTES_PRINCIP = DTS_SQL_PERSONNALISE(_PATH, SQL_007_NOTES_PRINCIP, TABLE_007_NOTES_PRINCIP) 'INITIALISER CETTE METHODE EST INDISPENSABLE (filtrage)
        DTT_007_NOTES_PRINCIP = DTS_007_NOTES_PRINCIP.Tables(TABLE_007_NOTES_PRINCIP)

        With _DTGV
            .AutoGenerateColumns = True
            'REMPLIR LE DATAGRID PAR UN DATASET
            .DataSource = DTS_007_NOTES_PRINCIP
            .DataMember = TABLE_007_NOTES_PRINCIP
        End With

    End Sub

    ''' <summary>
    ''' Replaces all principles of the destination company, year and declaration with renumbered
    ''' copies of the source's principles, in the order the source query returns them.
    ''' </summary>
    Public Sub DUPLIQUER_PRINCIPES_A_PARTIR_DE_DOSSIER(ByVal _PATH As String, ByVal _DOSSIER_SOURCE As String, ByVal _EXERCICE_SOURCE As String, ByVal _DECLARATION_SOURCE As String, ByVal _DOSSIER_DEST As String, ByVal _EXERCICE_DEST As String, ByVal _DECLARATION_DEST As String, ByVal PROGRESSB As ProgressBar)


        ' Holds the three-digit ID built for each copied row.
        Dim _ID As String
        'NOTES COMPLEMENTAIRES (007)
        ' RECUPRER LES NOTES DE NIVEAU 0 DE TOUT LE CHEMIN DE RACINE A FEUILLE
        SQL_007_NOTES_PRINCIP_SOURCE = " SELECT _007_NOTES_PRINCIP.* " &
                                       "FROM _007_NOTES_PRINCIP " &
                                       "WHERE NOTE_PRIN_STE LIKE '" & Replace(_DOSSIER_SOURCE, "'", "''") & "' " &
                                       "AND NOTE_PRIN_EXE LIKE '" & Replace(_EXERCICE_SOURCE, "'", "''") & "' " &
                                       "AND NOTE_PRIN_DEC LIKE '" & Replace(_DECLARATION_SOURCE, "'", "''") & "'"
        DTS_007_NOTES_PRINCIP_SOURCE = DTS_SQL_PERSONNALISE(_PATH, SQL_007_NOTES_PRINCIP_SOURCE, TABLE_007_NOTES_PRINCIP)
        DTT_007_NOTES_PRINCIP_SOURCE = DTS_007_NOTES_PRINCIP_SOURCE.Tables(TABLE_007_NOTES_PRINCIP)

        ' The check runs before the delete below, so an empty source never wipes the destination's
        ' principles; it only shows the message.
        If DTT_007_NOTES_PRINCIP_SOURCE.Rows.Count < 1 Then
            MsgBox("Ce modèle ne contient pas de données.")
            GoTo fin
        End If



        'SUPPRIMER TOUT LES PRINCIPES DU DOSSIER DE DESTINATION
        SUPPRIMER_ENREGISTREMENT_DE_DATASET(_PATH, TABLE_007_NOTES_PRINCIP, "NOTE_PRIN_STE", "=", _DOSSIER_DEST, "NOTE_PRIN_EXE", "=", _EXERCICE_DEST, "NOTE_PRIN_DEC", "=", _DECLARATION_DEST, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)

        'ENREGISTRER LES INFORMATIONS DES PRINCIPES A CREER
        For I As Integer = 0 To DTT_007_NOTES_PRINCIP_SOURCE.Rows.Count - 1

            'METTRE A JOUR LA PROGRESSBAR
            Try
                ' Progress is the share of rows done: with 3 rows, I = 0 gives 100 / 3 = 33.3,
                ' stored as 33, and the last row gives 100. When PROGRESSB is Nothing, as in the
                ' notes step of DUPLIQUER_REFERENTIEL_BASES_DE_DOSSIER, the exception is caught
                ' and ignored on every row.
                PROGRESSB.Value = (((I + 1) * 100) / (DTT_007_NOTES_PRINCIP_SOURCE.Rows.Count))
                PROGRESSB.Refresh()
            Catch ex As Exception
            End Try
            DTR_007_NOTES_PRINCIP_SOURCE = DTT_007_NOTES_PRINCIP_SOURCE.Rows(I)

            'NOTES COMPLEMENTAIRES (007)
            SQL_007_NOTES_PRINCIP = " SELECT _007_NOTES_PRINCIP.* " &
                     "FROM _007_NOTES_PRINCIP " &
                     "WHERE NOTE_PRIN_STE LIKE '" & Replace(_DOSSIER_DEST, "'", "''") & "' " &
                     "AND NOTE_PRIN_EXE LIKE '" & Replace(_EXERCICE_DEST, "'", "''") & "' " &
                     "AND NOTE_PRIN_DEC LIKE '" & Replace(_DECLARATION_DEST, "'", "''") & "'"
            ' A fresh destination DataSet is loaded for each source row, and the new row is built
            ' from it and added through it.
            DTS_007_NOTES_PRINCIP = DTS_SQL_PERSONNALISE(_PATH, SQL_007_NOTES_PRINCIP, TABLE_007_NOTES_PRINCIP) 'INITIALISER CETTE METHODE EST INDISPENSABLE (initialisation du dataset)
            DTT_007_NOTES_PRINCIP = DTS_007_NOTES_PRINCIP.Tables(TABLE_007_NOTES_PRINCIP)

            DTR_007_NOTES_PRINCIP = DTT_007_NOTES_PRINCIP.NewRow
            ' IDs are renumbered from 1 and are not taken from the source: I = 0 gives "0001" and
            ' then "001", and I = 11 gives "00012" and then "012". Past 999 rows, only the last
            ' three digits remain.
            _ID = Strings.Right("000" & CStr(I + 1), 3)

            ' The key columns come from the destination arguments; every column below is copied
            ' unchanged from the source row.
            DTR_007_NOTES_PRINCIP("NOTE_PRIN_STE") = _DOSSIER_DEST
            DTR_007_NOTES_PRINCIP("NOTE_PRIN_EXE") = _EXERCICE_DEST
            DTR_007_NOTES_PRINCIP("NOTE_PRIN_DEC") = _DECLARATION_DEST

            DTR_007_NOTES_PRINCIP("NOTE_PRIN_ID") = _ID
            DTR_007_NOTES_PRINCIP("NOTE_PRIN_NUMEROT") = DTR_007_NOTES_PRINCIP_SOURCE("NOTE_PRIN_NUMEROT")
            DTR_007_NOTES_PRINCIP("NOTE_PRIN_TITRE") = DTR_007_NOTES_PRINCIP_SOURCE("NOTE_PRIN_TITRE")
            DTR_007_NOTES_PRINCIP("NOTE_PRIN_TEXTE") = DTR_007_NOTES_PRINCIP_SOURCE("NOTE_PRIN_TEXTE")
            DTR_007_NOTES_PRINCIP("NOTE_PRIN_NIVEAU") = DTR_007_NOTES_PRINCIP_SOURCE("NOTE_PRIN_NIVEAU")
            DTR_007_NOTES_PRINCIP("NOTE_PRIN_IMG") = DTR_007_NOTES_PRINCIP_SOURCE("NOTE_PRIN_IMG")
            DTR_007_NOTES_PRINCIP("NOTE_PRIN_IMG_LEGEND") = DTR_007_NOTES_PRINCIP_SOURCE("NOTE_PRIN_IMG_LEGEND")
            DTR_007_NOTES_PRINCIP("NOTE_PRIN_IMG_SUPPRIMER") = DTR_007_NOTES_PRINCIP_SOURCE("NOTE_PRIN_IMG_SUPPRIMER")
            DTR_007_NOTES_PRINCIP("NOTE_PRIN_SOMMEIL") = DTR_007_NOTES_PRINCIP_SOURCE("NOTE_PRIN_SOMMEIL")

            ' Each row is saved on its own, with one AJOUTER_ENREGISTREMENT_A_DATASET call per
            ' source row.
            AJOUTER_ENREGISTREMENT_A_DATASET(DTR_007_NOTES_PRINCIP, DTS_007_NOTES_PRINCIP, DTT_007_NOTES_PRINCIP, _PATH, TABLE_007_NOTES_PRINCIP)
        Next I


        ' This is the normal end; fin is reached only through the empty-source jump.
        Exit Sub

fin:

    End Sub

    ''' <summary>
    ''' Returns False only when exactly one row has this key; no row, or two or more rows, return
    ''' True.
    ''' </summary>
    Private Function IC_TABLE_VIDE(ByVal _PATH As String, ByVal _DOSSIER As String) As Boolean

        ' VERIFIER QU'UN ENREGISTRE SE TROUVE DANS LA TABLE INFORMATION COMPLEMENTAIRES 
        Dim _VALEUR As Boolean = True

        SQL_007_INFOS_COMPLEM = " SELECT _007_INFOS_COMPLEM.* " &
                    "FROM _007_INFOS_COMPLEM " &
                    "WHERE IC_STE_ID LIKE '" & Replace(_DOSSIER, "'", "''") & "'"
        DTS_007_INFOS_COMPLEM = DTS_SQL_PERSONNALISE(_PATH, SQL_007_INFOS_COMPLEM, TABLE_007_INFOS_COMPLEM)
        DTT_007_INFOS_COMPLEM = DTS_007_INFOS_COMPLEM.Tables(TABLE_007_INFOS_COMPLEM)

        If DTT_007_INFOS_COMPLEM.Rows.Count = 1 Then 'IL YA UN ENREGISTRMENT
            _VALEUR = False
        Else
            _VALEUR = True
        End If

        Return _VALEUR

    End Function

    ''' <summary>
    ''' Adds a new row for the company with only its key and the two image flags set, both to True;
    ''' the other columns take the DataTable's defaults. It does not check whether a row already
    ''' exists.
    ''' </summary>
    Private Sub IC_CREER_ENREGISTREMENT_VIERGE(ByVal _PATH As String, ByVal _DOSSIER As String)
        SQL_007_INFOS_COMPLEM = " SELECT _007_INFOS_COMPLEM.* " &
                    "FROM _007_INFOS_COMPLEM " &
                    "WHERE IC_STE_ID LIKE '" & Replace(_DOSSIER, "'", "''") & "'"
        DTS_007_INFOS_COMPLEM = DTS_SQL_PERSONNALISE(_PATH, SQL_007_INFOS_COMPLEM, TABLE_007_INFOS_COMPLEM)
        DTT_007_INFOS_COMPLEM = DTS_007_INFOS_COMPLEM.Tables(TABLE_007_INFOS_COMPLEM)

        DTR_007_INFOS_COMPLEM = DTT_007_INFOS_COMPLEM.NewRow

        DTR_007_INFOS_COMPLEM("IC_STE_ID") = _DOSSIER
        DTR_007_INFOS_COMPLEM("IC_STE_IMG1_SUPPRIMER") = True
        DTR_007_INFOS_COMPLEM("IC_STE_IMG2_SUPPRIMER") = True

        AJOUTER_ENREGISTREMENT_A_DATASET(DTR_007_INFOS_COMPLEM, DTS_007_INFOS_COMPLEM, DTT_007_INFOS_COMPLEM, _PATH, TABLE_007_INFOS_COMPLEM)

    End Sub

    ''' <summary>
    ''' Overwrites every column of the company's row with the given values, but only when exactly
    ''' one row matches; with no match or several matches it changes nothing.
    ''' </summary>
    Private Sub IC_MODIFIER_ENREGISTREMENT(ByVal _PATH As String, ByVal _DOSSIER As String,
                                           ByVal _IC_STE_CAPITAL As Double, ByVal _IC_STE_REGIME As String, ByVal _IC_STE_EFFECTIF_MOYEN As String,
                                           ByVal _IC_STE_CREE_LE As String, ByVal _IC_STE_ACTIVITE_LE As String, ByVal _IC_STE_DESCRIPTION_TEXTE As String,
                                           ByVal _IC_STE_REFERENTIEL_TEXTE As String, ByVal _IC_STE_BASES_MESURES As String,
                                           ByVal _IC_STE_IMG1_IMG As Byte(), ByVal _IC_STE_IMG1_LEGEND As String, ByVal _IC_STE_IMG1_SUPPRIMER As Boolean,
                                           ByVal _IC_STE_IMG2_IMG As Byte(), ByVal _IC_STE_IMG2_LEGEND As String, ByVal _IC_STE_IMG2_SUPPRIMER As Boolean)


        SQL_007_INFOS_COMPLEM = " SELECT _007_INFOS_COMPLEM.* " &
                    "FROM _007_INFOS_COMPLEM " &
                    "WHERE IC_STE_ID LIKE '" & Replace(_DOSSIER, "'", "''") & "'"
        DTS_007_INFOS_COMPLEM = DTS_SQL_PERSONNALISE(_PATH, SQL_007_INFOS_COMPLEM, TABLE_007_INFOS_COMPLEM)
        DTT_007_INFOS_COMPLEM = DTS_007_INFOS_COMPLEM.Tables(TABLE_007_INFOS_COMPLEM)

        If DTT_007_INFOS_COMPLEM.Rows.Count = 1 Then 'IL Y A UN ENREGISTREMENT

            DTR_007_INFOS_COMPLEM = DTT_007_INFOS_COMPLEM.Rows(0)

            ' The key is written back with the same value that selected the row.
            DTR_007_INFOS_COMPLEM("IC_STE_ID") = _DOSSIER

            DTR_007_INFOS_COMPLEM("IC_STE_CAPITAL") = _IC_STE_CAPITAL
            DTR_007_INFOS_COMPLEM("IC_STE_REGIME") = _IC_STE_REGIME
            DTR_007_INFOS_COMPLEM("IC_STE_EFFECTIF_MOYEN") = _IC_STE_EFFECTIF_MOYEN
            DTR_007_INFOS_COMPLEM("IC_STE_CREE_LE") = _IC_STE_CREE_LE
            DTR_007_INFOS_COMPLEM("IC_STE_ACTIVITE_LE") = _IC_STE_ACTIVITE_LE

            DTR_007_INFOS_COMPLEM("IC_STE_DESCRIPTION_TEXTE") = _IC_STE_DESCRIPTION_TEXTE
            DTR_007_INFOS_COMPLEM("IC_STE_REFERENTIEL_TEXTE") = _IC_STE_REFERENTIEL_TEXTE
            DTR_007_INFOS_COMPLEM("IC_STE_BASES_MESURES") = _IC_STE_BASES_MESURES

            ' The image bytes are stored as given, together with their legend and flag.
            DTR_007_INFOS_COMPLEM("IC_STE_IMG1_IMG") = _IC_STE_IMG1_IMG
            DTR_007_INFOS_COMPLEM("IC_STE_IMG1_LEGEND") = _IC_STE_IMG1_LEGEND
            DTR_007_INFOS_COMPLEM("IC_STE_IMG1_SUPPRIMER") = _IC_STE_IMG1_SUPPRIMER

            DTR_007_INFOS_COMPLEM("IC_STE_IMG2_IMG") = _IC_STE_IMG2_IMG
            DTR_007_INFOS_COMPLEM("IC_STE_IMG2_LEGEND") = _IC_STE_IMG2_LEGEND
            DTR_007_INFOS_COMPLEM("IC_STE_IMG2_SUPPRIMER") = _IC_STE_IMG2_SUPPRIMER


            'METTRE A JOUR LA TABLE
            MODIFIER_ENREGISTREMENT_A_DATASET(DTR_007_INFOS_COMPLEM, DTS_007_INFOS_COMPLEM, DTT_007_INFOS_COMPLEM, _PATH, TABLE_007_INFOS_COMPLEM)

        End If

    End Sub

    ''' <summary>
    ''' Reads the declaration row that matches company, year and declaration ID by equality and
    ''' mirrors it on the form: its type and nature go in the two combos, the good or error icon is
    ''' shown, and the preview and save-as-template buttons are enabled only when the row exists.
    ''' </summary>
    Private Sub METTRE_A_JOUR_LES_DEUX_AUTRES_CHAMPS(ByVal _PATH As String, ByVal _DOSSIER As String, ByVal _EXERCICE As String, ByVal _DECLARATION As String)
        'CHARGER LE DATASET DE LA TABLE FICHIER        
        DTS_003_DECLARATIONS = ConnexionBDD.DTS(_PATH, TABLE_003_DECLARATIONS, "DECL_DOSSIER", "=", _DOSSIER, "DECL_EXERCICE", "=", _EXERCICE, "DECL_ID", "=", _DECLARATION, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
        DTT_003_DECLARATIONS = DTS_003_DECLARATIONS.Tables(TABLE_003_DECLARATIONS)
        If DTT_003_DECLARATIONS.Rows.Count > 0 Then
            ' With several matches, the first row's values are shown.
            cmbTypeDépôt.Text = DTT_003_DECLARATIONS.Rows(0).Item("DECL_TYPE_ACTE")
            cmbNatureDépôt.Text = DTT_003_DECLARATIONS.Rows(0).Item("DECL_NATURE_ACTE")
            picDeclarationGood.Visible = True
            picDeclarationError.Visible = False
            Me.btnApercuEF.Enabled = True
            Me.btnEnregistrerCommeModèle.Enabled = True
        Else
            ' When no declaration exists, both combos are cleared and both buttons disabled, so
            ' neither a preview nor a template save can start.
            cmbTypeDépôt.Text = ""
            cmbNatureDépôt.Text = ""
            picDeclarationGood.Visible = False
            picDeclarationError.Visible = True
            Me.btnApercuEF.Enabled = False
            Me.btnEnregistrerCommeModèle.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Returns the next principle ID as three digits, following the highest existing one in ID
    ''' order, or "000" when the declaration has no principles.
    ''' </summary>
    Public Function PROCHAIN_NUM_PRINCIPE(ByVal _PATH As String, ByVal _DOSSIER As String, ByVal _EXERCICE As String, ByVal _DECLARATION As String) As String

        'NOTES COMPLEMENTAIRES (007)
        Dim _VALEUR As String = "000"
        SQL_007_NOTES_PRINCIP = " SELECT _007_NOTES_PRINCIP.* " & _
                    "FROM _007_NOTES_PRINCIP " & _
                    "WHERE NOTE_PRIN_STE LIKE '" & Replace(_DOSSIER, "'", "''") & "' " & _
                    "AND NOTE_PRIN_EXE LIKE '" & Replace(_EXERCICE, "'", "''") & "' " & _
                    "AND NOTE_PRIN_DEC LIKE '" & Replace(_DECLARATION, "'", "''") & "' " & _
                    "ORDER BY NOTE_PRIN_ID ASC"
        DTS_007_NOTES_PRINCIP = DTS_SQL_PERSONNALISE(_PATH, SQL_007_NOTES_PRINCIP, TABLE_007_NOTES_PRINCIP) 'INITIALISER CETTE METHODE EST INDISPENSABLE (initialisation du dataset)
        DTT_007_NOTES_PRINCIP = DTS_007_NOTES_PRINCIP.Tables(TABLE_007_NOTES_PRINCIP)

        If DTT_007_NOTES_PRINCIP.Rows.Count > 0 Then
            ' The query sorts by NOTE_PRIN_ID, so the last row holds the highest ID; the zero
            ' padding keeps text order equal to numeric order.
            DTR_007_NOTES_PRINCIP = DTT_007_NOTES_PRINCIP.Rows(DTT_007_NOTES_PRINCIP.Rows.Count - 1)
            _VALEUR = DTR_007_NOTES_PRINCIP("NOTE_PRIN_ID")
            ' + binds tighter than &, so the ID text is converted to a number first: "007" + 1
            ' gives 8, and "0008" then keeps "008". "999" gives "000".
            _VALEUR = Strings.Right("000" & _VALEUR + 1, 3)
        Else
            _VALEUR = "000"
        End If

        Return _VALEUR

    End Function

End Class
