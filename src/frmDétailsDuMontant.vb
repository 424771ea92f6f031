''' <summary>
''' Lists the rows of the _006_BALANCES_AFFECTEES table that match one set of filter values, in a
''' child window of the main window, and lets the user copy them. The caller fills the public filter
''' fields before showing the form, because Load reads them only once. Load passes them to
''' REMPLIR_GRILLE_BALANCE_AFFECTEE_SOURCE, which builds the query, binds the result to the grid and
''' sorts it. Load then sets headers, widths and number formats by column position. The copy button
''' selects every row and hands the selection to COPYY, which puts it on the clipboard.
''' </summary>
Public Class frmDétailsDuMontant

    ''' <summary>
    ''' These filter fields are plain strings. They go into the query only after SQL_TEXTE has
    ''' doubled their quotes, and they must be set before Load runs.
    ''' </summary>
    Public _STE_ID_FILTRE As String
    Public _EXERCICE_FILTRE As String
    Public _DECLARATION_FILTRE As String
    Public _BALANCE_N_N_1 As String
    Public _CODE_LIASSE As String
    ''' <summary>
    ''' _COLONNE also chooses the query shape: "NET" widens the column filter, and any other value
    ''' filters on itself.
    ''' </summary>
    Public _COLONNE As String

    ''' <summary>
    ''' This holds the last query built, so it is overwritten on each fill.
    ''' </summary>
    Private SQL_BALANCES_COMPAREES As String

    ''' <summary>
    ''' The same name serves as the dataset table name and as the grid's DataMember, so both must
    ''' stay equal.
    ''' </summary>
    Private Const TABLE_BALANCE As String = "_006_BALANCES_AFFECTEES"
    Private DTS_BALANCE As DataSet
    Private DTT_BALANCE As DataTable

    ''' <summary>
    ''' This is an alias of dtgvBalanceComparée. It stays Nothing until Load assigns it, so no
    ''' method that uses it may run before Load.
    ''' </summary>
    Private _GRILLE_COMPAR As Windows.Forms.DataGridView

#Region "FORM"

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmDétailsDuMontant_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' It is assigned first because every grid call below goes through this alias.
        _GRILLE_COMPAR = dtgvBalanceComparée

        Me.MdiParent = frmPrincipal
        Me.CenterToParent()
        ' Escape now raises btnQuitter's click, which closes the form.
        Me.CancelButton = btnQuitter

        ' The query and binding must come before the column calls below, since the columns only
        ' exist once AutoGenerateColumns has built them from the result.
        REMPLIR_GRILLE_BALANCE_AFFECTEE_SOURCE(My.Settings.lblPathMDB, _STE_ID_FILTRE, _EXERCICE_FILTRE _
        , _DECLARATION_FILTRE, _BALANCE_N_N_1, _COLONNE, _CODE_LIASSE, _GRILLE_COMPAR)

        '------------------------------------------------------------------------------------
        '--------------------- GESTION DE SELECTION -----------------------------------------

        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnCopierPresse_Papier)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnQuitter)

        AddHandler btnCopierPresse_Papier.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnCopierPresse_Papier.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        AddHandler btnQuitter.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnQuitter.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        MISE_EN_FORME_GRILLEE(_GRILLE_COMPAR)

        ' Columns are addressed by position, and indexes 0 to 12 follow the order of the 13 fields
        ' in the SELECT. Adding or reordering a selected field shifts every header and format
        ' below.
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(0), False, "Dossier", 70, False, MODE_DE_MISE_EN_FORME.TEXTE)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(1), False, "Exercice", 70, False, MODE_DE_MISE_EN_FORME.TEXTE)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(2), False, "Déclaration ID", 70, False, MODE_DE_MISE_EN_FORME.TEXTE)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(3), False, "N / N-1", 70, False, MODE_DE_MISE_EN_FORME.TEXTE)

        GESTION_COLONNES(_GRILLE_COMPAR.Columns(4), True, "Code Liasse", 80, False, MODE_DE_MISE_EN_FORME.TEXTE)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(5), False, "Libellé Liasse", 70, False, MODE_DE_MISE_EN_FORME.TEXTE)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(6), False, "Colonne", 50, False, MODE_DE_MISE_EN_FORME.TEXTE)


        GESTION_COLONNES(_GRILLE_COMPAR.Columns(7), True, "Num. Compte", 70, True, MODE_DE_MISE_EN_FORME.TEXTE)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(8), True, "Intitulé", 300, False, MODE_DE_MISE_EN_FORME.TEXTE)


        GESTION_COLONNES(_GRILLE_COMPAR.Columns(9), True, "Débit", 100, True, MODE_DE_MISE_EN_FORME.NOMBRE)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(10), True, "Crédit", 100, True, MODE_DE_MISE_EN_FORME.NOMBRE)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(11), True, "Montant Affecté", 100, True, MODE_DE_MISE_EN_FORME.NOMBRE)

        GESTION_COLONNES(_GRILLE_COMPAR.Columns(12), True, "Paramétrage", 70, True, MODE_DE_MISE_EN_FORME.TEXTE)


        _GRILLE_COMPAR.MultiSelect = True


        ' The window width is fixed, and column 8's Fill mode takes up whatever width the other
        ' columns leave.
        Me.Width = 660

        ' Wrapping together with AllCells row sizing lets a long account label in column 8 span
        ' several lines instead of being cut off.
        _GRILLE_COMPAR.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        _GRILLE_COMPAR.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        _GRILLE_COMPAR.AllowUserToResizeColumns = True
        _GRILLE_COMPAR.Columns(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' "0.000" always shows three decimals with no group separator, so 1234.5 appears as
        ' 1234.500.
        _GRILLE_COMPAR.Columns(9).DefaultCellStyle.Format = "0.000"
        _GRILLE_COMPAR.Columns(10).DefaultCellStyle.Format = "0.000"
        _GRILLE_COMPAR.Columns(11).DefaultCellStyle.Format = "0.000"

    End Sub


    Private Sub REMPLIR_GRILLE_BALANCE_AFFECTEE_SOURCE(ByVal _PATH As String, ByVal STE_ID As String, ByVal EXERCICE As String, ByVal DECLARATION_ID As String _
    , ByVal N_N_1 As String, ByVal COLONNE As String, ByVal CODE_LIASSE As String, ByVal GRILLE_DETAILS As Windows.Forms.DataGridView)

        ' "BRUT", "PROV" and Case Else build the same filter on the exact column value. Only "NET"
        ' replaces it with BRUT OR PROV OR NET, so a NET detail shows the rows of all three
        ' columns together. A value matching no row leaves the grid empty.
        Select Case COLONNE
            Case "BRUT", "PROV"
                SQL_BALANCES_COMPAREES = " SELECT " & _
"	[_006_BALANCES_AFFECTEES].BAL_DOSSIER, " & _
"	[_006_BALANCES_AFFECTEES].BAL_EXERCICE, " & _
"	[_006_BALANCES_AFFECTEES].BAL_DECLAR_ID, " & _
"	[_006_BALANCES_AFFECTEES].BAL_N_OU_N_1, " & _
"	[_006_BALANCES_AFFECTEES].BAL_LIASSE_DETAILS, " & _
"	[_006_BALANCES_AFFECTEES].BAL_LIASSE_LIBELLE, " & _
"	[_006_BALANCES_AFFECTEES].BAL_LIASSE_COLONNE, " & _
"	[_006_BALANCES_AFFECTEES].BAL_COMPTE_ID, " & _
"	[_006_BALANCES_AFFECTEES].BAL_COMPTE_LIBELLE, " & _
"	[_006_BALANCES_AFFECTEES].BAL_SOLDE_DEBIT, " & _
"	[_006_BALANCES_AFFECTEES].BAL_SOLDE_CREDIT, " & _
"	[_006_BALANCES_AFFECTEES].BAL_LIASSE_MONTANT, " & _
"	[_006_BALANCES_AFFECTEES].BAL_PARAMETRAGE_ID  " & _
"FROM _006_BALANCES_AFFECTEES  " & _
"WHERE ((([_006_BALANCES_AFFECTEES].BAL_DOSSIER)='" & SQL_TEXTE(STE_ID) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_EXERCICE)='" & SQL_TEXTE(EXERCICE) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_DECLAR_ID)='" & SQL_TEXTE(DECLARATION_ID) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_N_OU_N_1)='" & SQL_TEXTE(N_N_1) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_LIASSE_DETAILS)='" & SQL_TEXTE(CODE_LIASSE) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_LIASSE_COLONNE)='" & SQL_TEXTE(COLONNE) & "'))  " & _
"ORDER BY '[_006_BALANCES_AFFECTEES].BAL_COMPTE_ID' ASC"

            Case "NET"
                SQL_BALANCES_COMPAREES = " SELECT " & _
"	[_006_BALANCES_AFFECTEES].BAL_DOSSIER, " & _
"	[_006_BALANCES_AFFECTEES].BAL_EXERCICE, " & _
"	[_006_BALANCES_AFFECTEES].BAL_DECLAR_ID, " & _
"	[_006_BALANCES_AFFECTEES].BAL_N_OU_N_1, " & _
"	[_006_BALANCES_AFFECTEES].BAL_LIASSE_DETAILS, " & _
"	[_006_BALANCES_AFFECTEES].BAL_LIASSE_LIBELLE, " & _
"	[_006_BALANCES_AFFECTEES].BAL_LIASSE_COLONNE, " & _
"	[_006_BALANCES_AFFECTEES].BAL_COMPTE_ID, " & _
"	[_006_BALANCES_AFFECTEES].BAL_COMPTE_LIBELLE, " & _
"	[_006_BALANCES_AFFECTEES].BAL_SOLDE_DEBIT, " & _
"	[_006_BALANCES_AFFECTEES].BAL_SOLDE_CREDIT, " & _
"	[_006_BALANCES_AFFECTEES].BAL_LIASSE_MONTANT, " & _
"	[_006_BALANCES_AFFECTEES].BAL_PARAMETRAGE_ID  " & _
"FROM _006_BALANCES_AFFECTEES  " & _
"WHERE ((([_006_BALANCES_AFFECTEES].BAL_DOSSIER)='" & SQL_TEXTE(STE_ID) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_EXERCICE)='" & SQL_TEXTE(EXERCICE) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_DECLAR_ID)='" & SQL_TEXTE(DECLARATION_ID) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_N_OU_N_1)='" & SQL_TEXTE(N_N_1) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_LIASSE_DETAILS)='" & SQL_TEXTE(CODE_LIASSE) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_LIASSE_COLONNE)='BRUT' OR ([_006_BALANCES_AFFECTEES].BAL_LIASSE_COLONNE)='PROV' OR ([_006_BALANCES_AFFECTEES].BAL_LIASSE_COLONNE)='NET'))  " & _
"ORDER BY '[_006_BALANCES_AFFECTEES].BAL_COMPTE_ID' ASC"

            Case Else
                SQL_BALANCES_COMPAREES = " SELECT " & _
"	[_006_BALANCES_AFFECTEES].BAL_DOSSIER, " & _
"	[_006_BALANCES_AFFECTEES].BAL_EXERCICE, " & _
"	[_006_BALANCES_AFFECTEES].BAL_DECLAR_ID, " & _
"	[_006_BALANCES_AFFECTEES].BAL_N_OU_N_1, " & _
"	[_006_BALANCES_AFFECTEES].BAL_LIASSE_DETAILS, " & _
"	[_006_BALANCES_AFFECTEES].BAL_LIASSE_LIBELLE, " & _
"	[_006_BALANCES_AFFECTEES].BAL_LIASSE_COLONNE, " & _
"	[_006_BALANCES_AFFECTEES].BAL_COMPTE_ID, " & _
"	[_006_BALANCES_AFFECTEES].BAL_COMPTE_LIBELLE, " & _
"	[_006_BALANCES_AFFECTEES].BAL_SOLDE_DEBIT, " & _
"	[_006_BALANCES_AFFECTEES].BAL_SOLDE_CREDIT, " & _
"	[_006_BALANCES_AFFECTEES].BAL_LIASSE_MONTANT, " & _
"	[_006_BALANCES_AFFECTEES].BAL_PARAMETRAGE_ID  " & _
"FROM _006_BALANCES_AFFECTEES  " & _
"WHERE ((([_006_BALANCES_AFFECTEES].BAL_DOSSIER)='" & SQL_TEXTE(STE_ID) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_EXERCICE)='" & SQL_TEXTE(EXERCICE) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_DECLAR_ID)='" & SQL_TEXTE(DECLARATION_ID) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_N_OU_N_1)='" & SQL_TEXTE(N_N_1) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_LIASSE_DETAILS)='" & SQL_TEXTE(CODE_LIASSE) & "') " & _
"		AND (([_006_BALANCES_AFFECTEES].BAL_LIASSE_COLONNE)='" & SQL_TEXTE(COLONNE) & "'))  " & _
"ORDER BY '[_006_BALANCES_AFFECTEES].BAL_COMPTE_ID' ASC"


        End Select


        ' The code relies on the returned dataset holding a table named TABLE_BALANCE, since the
        ' next line reads it by that name.
        DTS_BALANCE = DTS_SQL_PERSONNALISE(_PATH, SQL_BALANCES_COMPAREES, TABLE_BALANCE)
        DTT_BALANCE = DTS_BALANCE.Tables(TABLE_BALANCE)


        With GRILLE_DETAILS

           ' Generated columns take the field order of the SELECT, and the later positional calls
           ' depend on that order.
           .AutoGenerateColumns = True
           .DataSource = DTS_BALANCE
           .DataMember = TABLE_BALANCE
           
        End With
        ' Ordering happens here on the grid, by column 7, the account number, in ascending order.
        ' If the sort fails, a message is shown and the rows keep the order they were loaded in.
        Try
            GRILLE_DETAILS.Sort(GRILLE_DETAILS.Columns.Item(7), System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try

    End Sub

    ''' <summary>
    ''' Doubling each single quote keeps the value inside its SQL literal, so "l'an" becomes
    ''' "l''an".
    ''' </summary>
    Private Function SQL_TEXTE(ByVal VALEUR As String) As String
        Return Replace(VALEUR, "'", "''")
    End Function

    Public Sub COPYY()
        ' Any exception here, such as when the grid has no rows, ends the copy with a message,
        ' and the clipboard keeps its previous content.
        Try
            ' GetClipboardContent takes only the selected cells, in the format set by the grid's
            ' ClipboardCopyMode.
            Dim _DO As DataObject = dtgvBalanceComparée.GetClipboardContent()
            Clipboard.SetDataObject(_DO)
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try

    End Sub
#End Region

#Region "BOUTONS"

    ''' <summary>
    ''' Every row is selected before copying so the whole grid reaches the clipboard. This works
    ''' because Load turned MultiSelect on; without it, each new selection would drop the previous
    ''' row.
    ''' </summary>
    Private Sub btnCopierPresse_Papier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopierPresse_Papier.Click
        Try
            For Each LIGNES As DataGridViewRow In _GRILLE_COMPAR.Rows

                LIGNES.Selected = True

            Next
        Catch excep As Exception
            MsgBox(excep.Message())
        End Try

        ' COPYY runs even if the selection loop failed, so it copies whatever rows were selected
        ' by then.
        COPYY()

    End Sub

    ''' <summary>
    ''' Despite its name, this handles btnQuitter and only closes the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitter.Click
        Me.Close()
    End Sub

#End Region
End Class
