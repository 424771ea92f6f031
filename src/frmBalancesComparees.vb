''' <summary>
''' Shows, inside the main window, one row per account for a given dossier, exercise and
''' declaration, with debit and credit balances side by side for N, N-1 and N-2, and lets the user
''' copy the whole grid to the clipboard. The three public filter fields must be set before the form
''' loads, because the Load handler reads them to build the query. Loading fills the grid through
''' REMPLIR_GRILLE_BALANCE_COMPAREE, then styles and labels its eleven columns by position. The copy
''' button selects every row and hands off to COPYY.
''' </summary>
Public Class frmBalancesComparees
    Public _STE_ID_FILTRE As String
    Public _EXERCICE_FILTRE As String
    Public _DECLARATION_FILTRE As String
    Dim SQL_BALANCES_COMPAREES As String
    Const TABLE_BALANCE As String = "_005_BALANCES"
    Dim DTS_BALANCE As DataSet
    Dim DTT_BALANCE As DataTable
    Dim _GRILLE_COMPAR As DataGridView
    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmBalancesComparees_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Kept in a field so the click handler works on the same grid that the load filled.
        _GRILLE_COMPAR = dtgvBalanceComparée

        Me.MdiParent = frmPrincipal
        Me.Top = 0
        Me.Left = 0
        REMPLIR_GRILLE_BALANCE_COMPAREE(My.Settings.lblPathMDB, _STE_ID_FILTRE, _EXERCICE_FILTRE, _DECLARATION_FILTRE, _GRILLE_COMPAR)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnCopierPresse_Papier)
        AddHandler btnCopierPresse_Papier.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnCopierPresse_Papier.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        MISE_EN_FORME_GRILLEE(_GRILLE_COMPAR)
        ' Column indexes follow the SELECT order. The first three repeat the filter values on
        ' every row and get False, where the account and amount columns get True.
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(0), False, "Dossier", 70, False, 1)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(1), False, "Exercice", 70, False, 1)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(2), False, "Déclaration ID", 70, False, 1)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(3), True, "Num. Compte", 70, False, 1)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(4), True, "Intitulé", 300, False, 1)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(5), True, "Débit N", 100, True, 3)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(6), True, "Crédit N", 100, True, 3)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(7), True, "Débit N-1", 100, True, 3)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(8), True, "Crédit N-1", 100, True, 3)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(9), True, "Débit N-2", 100, True, 3)
        GESTION_COLONNES(_GRILLE_COMPAR.Columns(10), True, "Crédit N-2", 100, True, 3)
        _GRILLE_COMPAR.MultiSelect = True
        _GRILLE_COMPAR.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        _GRILLE_COMPAR.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        _GRILLE_COMPAR.AllowUserToResizeColumns = True
        _GRILLE_COMPAR.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        ' "0.000" shows three decimals with no group separator, so 1234.5 displays as 1234.500.
        _GRILLE_COMPAR.Columns(5).DefaultCellStyle.Format = "0.000"
        _GRILLE_COMPAR.Columns(6).DefaultCellStyle.Format = "0.000"
        _GRILLE_COMPAR.Columns(7).DefaultCellStyle.Format = "0.000"
        _GRILLE_COMPAR.Columns(8).DefaultCellStyle.Format = "0.000"
        _GRILLE_COMPAR.Columns(9).DefaultCellStyle.Format = "0.000"
        _GRILLE_COMPAR.Columns(10).DefaultCellStyle.Format = "0.000"
    End Sub
    Private Sub REMPLIR_GRILLE_BALANCE_COMPAREE(ByVal _PATH As String, ByVal _CODE_DOSSIER As String, ByVal _EXERCICE As String, ByVal _DECLARATION As String, ByVal _GRILLE_BALANCE_COMPAREE As DataGridView)
        ' Each Sum(IIf(...)) counts only rows whose BAL_N_OU_N_1 tag matches. IIf with no false
        ' part yields Null, which Sum skips, so an account with rows only for 'N' shows Null in
        ' the N-1 and N-2 columns. For example, rows tagged N with debit 100 and N_1 with debit 40
        ' give DEBIT_N0 100 and DEBIT_N1 40. Quotes in the filters are doubled so that a value
        ' like O'B stays inside its literal.
        SQL_BALANCES_COMPAREES = " SELECT" & _
            " 	[_005_BALANCES].BAL_DOSSIER, " & _
            " 	[_005_BALANCES].BAL_EXERCICE, " & _
            " 	[_005_BALANCES].BAL_DECLAR_ID, " & _
            " 	[_005_BALANCES].BAL_COMPTE_ID, " & _
            " 	[_005_BALANCES].BAL_COMPTE_LIBELLE, " & _
            " 	Sum(IIf([_005_BALANCES]![BAL_N_OU_N_1]='N',[_005_BALANCES]![BAL_SOLDE_DEBIT])) AS DEBIT_N0, " & _
            " 	Sum(IIf([_005_BALANCES]![BAL_N_OU_N_1]='N',[_005_BALANCES]![BAL_SOLDE_CREDIT])) AS CREDIT_N0, " & _
            " 	Sum(IIf([_005_BALANCES]![BAL_N_OU_N_1]='N_1',[_005_BALANCES]![BAL_SOLDE_DEBIT])) AS DEBIT_N1, " & _
            " 	Sum(IIf([_005_BALANCES]![BAL_N_OU_N_1]='N_1',[_005_BALANCES]![BAL_SOLDE_CREDIT])) AS CREDIT_N1, " & _
            " 	Sum(IIf([_005_BALANCES]![BAL_N_OU_N_1]='N_2',[_005_BALANCES]![BAL_SOLDE_DEBIT])) AS DEBIT_N2, " & _
            " 	Sum(IIf([_005_BALANCES]![BAL_N_OU_N_1]='N_2',[_005_BALANCES]![BAL_SOLDE_CREDIT])) AS CREDIT_N2 " & _
            " FROM _005_BALANCES " & _
            " GROUP BY " & _
            " 	[_005_BALANCES].BAL_DOSSIER, " & _
            " 	[_005_BALANCES].BAL_EXERCICE, " & _
            " 	[_005_BALANCES].BAL_DECLAR_ID, " & _
            " 	[_005_BALANCES].BAL_COMPTE_ID, " & _
            " 	[_005_BALANCES].BAL_COMPTE_LIBELLE " & _
            " HAVING " & _
            " 	((([_005_BALANCES].BAL_DOSSIER)='" & Replace(_CODE_DOSSIER, "'", "''") & "') " & _
            " 	AND (([_005_BALANCES].BAL_EXERCICE)='" & Replace(_EXERCICE, "'", "''") & "') " & _
            " 	AND (([_005_BALANCES].BAL_DECLAR_ID)='" & Replace(_DECLARATION, "'", "''") & "')) " & _
            " ORDER BY [_005_BALANCES].BAL_COMPTE_ID ASC"
        'On lance la commande pour appeler le DTS
        DTS_BALANCE = DTS_SQL_PERSONNALISE(_PATH, SQL_BALANCES_COMPAREES, TABLE_BALANCE)
        'On affecte la TABLE 
        DTT_BALANCE = DTS_BALANCE.Tables(TABLE_BALANCE)
        ' Binding to the DataSet with DataMember naming the table makes the generated columns
        ' follow the query's field order.
        With _GRILLE_BALANCE_COMPAREE
            .AutoGenerateColumns = True
            .DataSource = DTS_BALANCE
            .DataMember = TABLE_BALANCE
        End With
    End Sub
    ''' <summary>
    ''' Copies the grid's current selection, which is the whole grid when the caller has selected
    ''' every row. Any failure is shown in a message box instead of being raised.
    ''' </summary>
    Sub COPYY()
        Try
            Dim d As DataObject = dtgvBalanceComparée.GetClipboardContent()
            Clipboard.SetDataObject(d)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnCopierPresse_Papier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopierPresse_Papier.Click
        Try
            ' Every row is selected first because GetClipboardContent takes only the selected
            ' cells.
            For Each _R As DataGridViewRow In _GRILLE_COMPAR.Rows
                _R.Selected = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        COPYY()

    End Sub

End Class
