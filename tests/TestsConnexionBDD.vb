Imports BrileVan

''' <summary>
''' La base à travers ConnexionBDD : lectures filtrées, écritures par le générateur de commandes,
''' SQL écrit en toutes lettres, et ce que Jet lit autrement que SQLite.
''' </summary>
Public Class TestsConnexionBDD
    ''' <summary>
    ''' Each test gets a fresh database file built from the shipped schema.
    ''' </summary>
    Private ReadOnly CHEMIN As String = BDD_DE_TEST()

    ''' <summary>
    ''' The read filters on a dossier named "_" only to obtain a DataSet holding the table's
    ''' columns. The new row is then saved through AJOUTER_ENREGISTREMENT_A_DATASET.
    ''' </summary>
    Private Sub AJOUTER_DECLARATION(ByVal DOSSIER As String, ByVal EXERCICE As String, ByVal ID As String)
        Dim DTS_D As DataSet = ConnexionBDD.DTS(CHEMIN, "_003_DECLARATIONS", "DECL_DOSSIER", "=", "_")
        Dim DTT_D As DataTable = DTS_D.Tables("_003_DECLARATIONS")
        Dim DTR As DataRow = DTT_D.NewRow
        DTR("DECL_DOSSIER") = DOSSIER
        DTR("DECL_EXERCICE") = EXERCICE
        DTR("DECL_ID") = ID
        DTR("DECL_TYPE_ACTE") = "Spontané"
        DTR("DECL_NATURE_ACTE") = "Définitif"
        ConnexionBDD.AJOUTER_ENREGISTREMENT_A_DATASET(DTR, DTS_D, DTT_D, CHEMIN, "_003_DECLARATIONS")
    End Sub

    <Fact>
    Public Sub DTS_LIT_LES_LIGNES_FILTREES_D_UNE_TABLE()
        ' Filters come as column, operator, value triplets. The empty arguments leave the middle
        ' slots unused, so the OBJ_AFFECTABLE filter sits in a later slot. The rows read here come
        ' from the schema script, since the test inserts none.
        Dim DTT_L As DataTable = ConnexionBDD.DTS(CHEMIN, "_000_LIASSE_ENREGISTREMENTS", "OBJ_CAHIER", "=", "C2016", "OBJ_LIASSE", "=", "F6001", , , , , , , , , , "OBJ_AFFECTABLE", "=", True).Tables("_000_LIASSE_ENREGISTREMENTS")

        Assert.True(DTT_L.Rows.Count > 0)
        Assert.All(DTT_L.Rows.Cast(Of DataRow), Sub(R)
                                                    Assert.Equal("F6001", R("OBJ_LIASSE"))
                                                    Assert.True(CBool(R("OBJ_AFFECTABLE")))
                                                End Sub)
        ' The flag column must come back typed Boolean, not as an integer.
        Assert.Equal(GetType(Boolean), DTT_L.Columns("OBJ_AFFECTABLE").DataType)
    End Sub

    <Fact>
    Public Sub LES_FILTRES_LIKE_COMMENCE_PAR_ET_CONTIENT()
        ' "=+" means "starts with" and "+=+" means "contains". The value is compared with the text
        ' lower-cased, so the check does not depend on case.
        Dim COMMENCE = ConnexionBDD.DTS(CHEMIN, "_000_LIASSE_ENREGISTREMENTS", "OBJ_CODE_ENREGISTREMENT", "=+", "F60040").Tables(0)
        Dim CONTIENT = ConnexionBDD.DTS(CHEMIN, "_000_LIASSE_ENREGISTREMENTS", "OBJ_DESCRIPTION", "+=+", "corporelles").Tables(0)

        Assert.NotEmpty(COMMENCE.Rows)
        Assert.All(COMMENCE.Rows.Cast(Of DataRow), Sub(R) Assert.StartsWith("F60040", CStr(R("OBJ_CODE_ENREGISTREMENT"))))
        Assert.NotEmpty(CONTIENT.Rows)
        Assert.All(CONTIENT.Rows.Cast(Of DataRow), Sub(R) Assert.Contains("corporelles", CStr(R("OBJ_DESCRIPTION")).ToLower))
    End Sub

    <Fact>
    Public Sub LE_GENERATEUR_DE_COMMANDES_MODIFIE_PUIS_SUPPRIME()
        AJOUTER_DECLARATION("S01", "2019", "D1")
        AJOUTER_DECLARATION("S01", "2019", "D2")

        ' Two declarations share dossier S01. The changes and the delete must touch only D1.
        Dim DTS_D As DataSet = ConnexionBDD.DTS(CHEMIN, "_003_DECLARATIONS", "DECL_DOSSIER", "=", "S01", "DECL_ID", "=", "D1")
        Dim DTT_D As DataTable = DTS_D.Tables("_003_DECLARATIONS")
        DTT_D.Rows(0)("DECL_NATURE_ACTE") = "Provisoire"
        DTT_D.Rows(0)("DECL_BALANCE_N_IMPORTEE") = True
        ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(DTT_D.Rows(0), DTS_D, DTT_D, CHEMIN, "_003_DECLARATIONS")
        Assert.Equal("Provisoire", LIRE_BDD(CHEMIN, "SELECT DECL_NATURE_ACTE FROM _003_DECLARATIONS WHERE DECL_ID = 'D1'"))
        Assert.Equal(True, LIRE_BDD(CHEMIN, "SELECT DECL_BALANCE_N_IMPORTEE FROM _003_DECLARATIONS WHERE DECL_ID = 'D1'"))

        ConnexionBDD.SUPPRIMER_ENREGISTREMENT_DE_DATASET(CHEMIN, "_003_DECLARATIONS", "DECL_DOSSIER", "=", "S01", "DECL_ID", "=", "D1")
        Assert.Equal(0L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _003_DECLARATIONS WHERE DECL_ID = 'D1'"))
        Assert.Equal(1L, LIRE_BDD(CHEMIN, "SELECT COUNT(*) FROM _003_DECLARATIONS WHERE DECL_ID = 'D2'"))
    End Sub

    <Fact>
    Public Sub LE_SQL_EN_TOUTES_LETTRES_INSERE_ET_MET_A_JOUR_DATES_ET_BOOLEENS()
        Dim DTT_E As New DataTable
        ' The DataTable takes the table's own columns. Rows.Add relies on their order: dossier,
        ' exercise, start date, end date.
        ConnexionBDD.CréerTableIdentiqueAccess(DTT_E, CHEMIN, "", "_002_EXERCICES")
        DTT_E.Rows.Add("S01", "2019", New Date(2019, 1, 1), New Date(2019, 12, 31))
        ConnexionBDD.InsertDataFromDataTable(DTT_E, CHEMIN, "", "_002_EXERCICES")

        DTT_E.Rows(0)("EXE_FIN") = New Date(2019, 6, 30)
        ' The key list names the columns that pick the row to update. Here that is dossier plus
        ' exercise.
        ConnexionBDD.UpdateAccessTableFromDataTable(DTT_E, CHEMIN, "", "_002_EXERCICES", New List(Of String) From {"EXE_DOSSIER", "EXE_EXERCICE"})

        Dim LUE As DataRow = ConnexionBDD.DTS(CHEMIN, "_002_EXERCICES", "EXE_DOSSIER", "=", "S01").Tables(0).Rows(0)
        Assert.Equal(New Date(2019, 1, 1), CDate(LUE("EXE_DEBUT")))
        Assert.Equal(New Date(2019, 6, 30), CDate(LUE("EXE_FIN")))
        ' Les dates ainsi écrites se comparent aux dates #m/j/aaaa# des filtres.
        Assert.Single(ConnexionBDD.DTS(CHEMIN, "_002_EXERCICES", "EXE_FIN", ">=D", "2019-06-30").Tables(0).Rows)
        Assert.Empty(ConnexionBDD.DTS(CHEMIN, "_002_EXERCICES", "EXE_FIN", ">D", "2019-06-30").Tables(0).Rows)

        Dim DTT_O As DataTable = ConnexionBDD.DTS(CHEMIN, "_000_LIASSE_ENREGISTREMENTS", "OBJ_CODE_ENREGISTREMENT", "=", "F60010001").Tables(0)
        DTT_O.Rows(0)("OBJ_AFFECTABLE") = False
        ' Updating an existing schema row needs the three-column key. The Boolean False must be
        ' stored as a value that reads back as False.
        ConnexionBDD.UpdateAccessTableFromDataTable(DTT_O, CHEMIN, "", "_000_LIASSE_ENREGISTREMENTS", New List(Of String) From {"OBJ_CAHIER", "OBJ_LIASSE", "OBJ_CODE_ENREGISTREMENT"})
        Assert.Equal(False, LIRE_BDD(CHEMIN, "SELECT OBJ_AFFECTABLE FROM _000_LIASSE_ENREGISTREMENTS WHERE OBJ_CODE_ENREGISTREMENT = 'F60010001'"))
    End Sub

    <Fact>
    Public Sub IIF_A_DEUX_ARGUMENTS_ET_POINT_D_EXCLAMATION_SONT_LUS_COMME_SOUS_JET()
        ' For 401000 the N debits are 10 and 5, the N_1 debit is 4, and no N_2 row exists.
        LIRE_BDD(CHEMIN, "INSERT INTO _005_BALANCES (BAL_DOSSIER, BAL_EXERCICE, BAL_DECLAR_ID, BAL_N_OU_N_1, BAL_COMPTE_ID, BAL_SOLDE_DEBIT, BAL_SOLDE_CREDIT) VALUES " &
                         "('S01', '2019', 'D1', 'N', '401000', 10, 0), ('S01', '2019', 'D1', 'N_1', '401000', 4, 0), ('S01', '2019', 'D1', 'N', '401000', 5, 0)")
        ' A two-argument IIf yields NULL when false, and Sum skips NULLs. N0 is therefore 10 + 5 =
        ' 15, and N2, with nothing to add, is NULL. The quoted literals must reach SQLite
        ' unchanged, even though they contain "!" and "IIf(".
        Dim SQL_JET As String = "SELECT Sum(IIf([_005_BALANCES]![BAL_N_OU_N_1]='N',[_005_BALANCES]![BAL_SOLDE_DEBIT])) AS N0, " &
                                "Sum(IIf([_005_BALANCES]![BAL_N_OU_N_1]='N_2',[_005_BALANCES]![BAL_SOLDE_DEBIT])) AS N2 " &
                                "FROM _005_BALANCES WHERE BAL_COMPTE_ID = '401000' AND '!' <> 'IIf(x, y)'"

        Dim LIGNE As DataRow = ConnexionBDD.DTS_SQL_PERSONNALISE(CHEMIN, SQL_JET, "T").Tables("T").Rows(0)

        Assert.Equal(15.0, CDbl(LIGNE("N0")))
        Assert.True(IsDBNull(LIGNE("N2")))
    End Sub
End Class
