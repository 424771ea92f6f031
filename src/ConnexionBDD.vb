Imports System.Data.OleDb

Module ConnexionBDD

    Public CONN As String
    Public CNX As OleDbConnection
    Public CMD As OleDbCommand
    Public DTA As OleDbDataAdapter
    Public DTT As DataTable
    Public SQL As String


#Region "FONCTIONS ET PROCEDURES AJOUTEES"

    Public Sub SUPPRIMER_ENREGISTREMENT_DE_DATASET(ByVal PATH_MDB As String, ByVal MATABLE As String, Optional ByVal MONCHAMPS1 As String = Nothing _
                                          , Optional ByVal OPERATEUR1 As String = Nothing, Optional ByVal MONFILTRE1 As String = Nothing, _
                                          Optional ByVal MONCHAMPS2 As String = Nothing, Optional ByVal OPERATEUR2 As String = Nothing, _
                                          Optional ByVal MONFILTRE2 As String = Nothing, Optional ByVal MONCHAMPS3 As String = Nothing, _
                                          Optional ByVal OPERATEUR3 As String = Nothing, Optional ByVal MONFILTRE3 As String = Nothing, _
                                          Optional ByVal MONCHAMPS4 As String = Nothing, Optional ByVal OPERATEUR4 As String = Nothing, _
                                          Optional ByVal MONFILTRE4 As String = Nothing, Optional ByVal MONCHAMPS5 As String = Nothing, _
                                          Optional ByVal OPERATEUR5 As String = Nothing, Optional ByVal MONFILTRE5 As String = Nothing, _
                                          Optional ByVal MONCHAMPS6 As String = Nothing, Optional ByVal OPERATEUR6 As String = Nothing, _
                                          Optional ByVal MONFILTRE6 As Boolean = False, Optional ByVal MONCHAMPS7 As String = Nothing, _
                                          Optional ByVal OPERATEUR7 As String = Nothing, Optional ByVal MONFILTRE7 As Boolean = False)


        Dim DTS1 As New DataSet

        DTS1.Clear()

        Dim strFILTRE1 As String = CONCATENER_SQL_STRING(MONCHAMPS1, OPERATEUR1, MONFILTRE1)

        Dim strFILTRE2 As String, strFILTRE3 As String, strFILTRE4 As String, strFILTRE5 As String, str6 As String

        Dim strFILTRE7 As String

        If Not (strFILTRE1 = " ") Then strFILTRE1 = " WHERE " & strFILTRE1

        strFILTRE2 = CONCATENER_SQL_STRING(MONCHAMPS2, OPERATEUR2, MONFILTRE2)

        If Not (strFILTRE2 = " ") Then strFILTRE2 = " AND " & strFILTRE2

        strFILTRE3 = CONCATENER_SQL_STRING(MONCHAMPS3, OPERATEUR3, MONFILTRE3)

        If Not (strFILTRE3 = " ") Then strFILTRE3 = " AND " & strFILTRE3

        strFILTRE4 = CONCATENER_SQL_STRING(MONCHAMPS4, OPERATEUR4, MONFILTRE4)

        If Not (strFILTRE4 = " ") Then strFILTRE4 = " AND " & strFILTRE4

        strFILTRE5 = CONCATENER_SQL_STRING(MONCHAMPS5, OPERATEUR5, MONFILTRE5)

        If Not (strFILTRE5 = " ") Then strFILTRE5 = " AND " & strFILTRE5

        str6 = CONCATENER_SQL_BOOLEAN(MONCHAMPS6, OPERATEUR6, MONFILTRE6)

        If Not (str6 = " ") Then str6 = " AND " & str6

        strFILTRE7 = CONCATENER_SQL_BOOLEAN(MONCHAMPS7, OPERATEUR7, MONFILTRE7)

        If Not (strFILTRE7 = " ") Then strFILTRE7 = " AND " & strFILTRE7

        SQL = "SELECT " & MATABLE & ".* FROM " & MATABLE & strFILTRE1 & strFILTRE2 & strFILTRE3 & strFILTRE4 & strFILTRE5 & str6 & strFILTRE7

        CNX_OPEN(PATH_MDB)
        CMD = New OleDbCommand(SQL)
        DTA = New OleDbDataAdapter(CMD)
        CMD.Connection = CNX
        DTA.Fill(DTS1, MATABLE)


        Dim DTT1 As DataTable
        DTT1 = DTS1.Tables(MATABLE)

        Dim i As Integer = DTT1.Rows.Count - 1

        Do While (i >= 0)
            DTT1.Rows(i).Delete()
            i = i - 1
        Loop

        Dim CMDB As OleDbCommandBuilder = New OleDbCommandBuilder(DTA)
        DTA.Update(DTS1, MATABLE)
        DTA.Dispose()
        CMDB.Dispose()

        CMD.Dispose()
        DTA = Nothing
        CMDB = Nothing
        CMD = Nothing
        CNX_CLOSE(CNX)

    End Sub


    Public Sub AJOUTER_ENREGISTREMENT_A_DATASET(ByVal DTR As DataRow, ByVal DTS As DataSet, ByVal DTT As DataTable, ByVal PATH_MDB As String, ByVal MATABLE As String)

        'Ajout de l'enregistrement
        CNX_OPEN(PATH_MDB)

        DTT.Rows.Add(DTR)

        Dim SQL As String = "SELECT " & MATABLE & ".* FROM " & MATABLE

        Dim CMD As New OleDbCommand(SQL)
        Dim DTA As New OleDbDataAdapter(CMD)

        CMD.Connection = CNX

        Dim CMDB As OleDbCommandBuilder = New OleDbCommandBuilder(DTA)
        DTA.Update(DTS, MATABLE)
        DTA.Dispose()
        CMDB.Dispose()

        CMD.Dispose()

        DTR = Nothing
        DTA = Nothing
        CMDB = Nothing


        CMD = Nothing

        CNX_CLOSE(CNX)

    End Sub

    Public Sub MODIFIER_ENREGISTREMENT_A_DATASET(ByVal DTR As DataRow, ByVal DTS As DataSet, ByVal DTT As DataTable, ByVal PATH_MDB As String, ByVal MATABLE As String)

        CNX_OPEN(PATH_MDB)

        Dim SQL As String = "SELECT " & MATABLE & ".* FROM " & MATABLE

        Dim CMD As New OleDbCommand(SQL)
        Dim DTA As New OleDbDataAdapter(CMD)

        CMD.Connection = CNX

        Dim CMDB As OleDbCommandBuilder = New OleDbCommandBuilder(DTA)
        DTA.Update(DTS, MATABLE)

        CNX_CLOSE(CNX)

    End Sub


    Public Function DTS(ByVal PATH_MDB As String, ByVal MATABLE As String, Optional ByVal MONCHAMPS1 As String = Nothing, Optional ByVal OPERATEUR1 As String = Nothing, _
                        Optional ByVal MONFILTRE1 As String = Nothing, Optional ByVal MONCHAMPS2 As String = Nothing, Optional ByVal OPERATEUR2 As String = Nothing, Optional ByVal MONFILTRE2 As String = Nothing, _
                        Optional ByVal MONCHAMPS3 As String = Nothing, Optional ByVal OPERATEUR3 As String = Nothing, Optional ByVal MONFILTRE3 As String = Nothing, Optional ByVal MONCHAMPS4 As String = Nothing, _
                        Optional ByVal OPERATEUR4 As String = Nothing, Optional ByVal MONFILTRE4 As String = Nothing, Optional ByVal MONCHAMPS5 As String = Nothing, Optional ByVal OPERATEUR5 As String = Nothing, _
                        Optional ByVal MONFILTRE5 As String = Nothing, Optional ByVal MONCHAMPS6 As String = Nothing, _
                        Optional ByVal OPERATEUR6 As String = Nothing, Optional ByVal MONFILTRE6 As Boolean = False, _
                        Optional ByVal MONCHAMPS7 As String = Nothing, Optional ByVal OPERATEUR7 As String = Nothing, _
                        Optional ByVal MONFILTRE7 As Boolean = False) As DataSet

        Dim DTS1 As New DataSet

        DTS1.Clear()

        Dim strFILTRE1 As String = CONCATENER_SQL_STRING(MONCHAMPS1, OPERATEUR1, MONFILTRE1)

        Dim strFILTRE2 As String, strFILTRE3 As String, strFILTRE4 As String, strFILTRE5 As String, str6 As String

        Dim strFILTRE7 As String

        If Not (strFILTRE1 = " ") Then strFILTRE1 = " WHERE " & strFILTRE1

        strFILTRE2 = CONCATENER_SQL_STRING(MONCHAMPS2, OPERATEUR2, MONFILTRE2)

        If Not (strFILTRE2 = " ") Then strFILTRE2 = " AND " & strFILTRE2

        strFILTRE3 = CONCATENER_SQL_STRING(MONCHAMPS3, OPERATEUR3, MONFILTRE3)

        If Not (strFILTRE3 = " ") Then strFILTRE3 = " AND " & strFILTRE3

        strFILTRE4 = CONCATENER_SQL_STRING(MONCHAMPS4, OPERATEUR4, MONFILTRE4)

        If Not (strFILTRE4 = " ") Then strFILTRE4 = " AND " & strFILTRE4

        strFILTRE5 = CONCATENER_SQL_STRING(MONCHAMPS5, OPERATEUR5, MONFILTRE5)

        If Not (strFILTRE5 = " ") Then strFILTRE5 = " AND " & strFILTRE5

        str6 = CONCATENER_SQL_BOOLEAN(MONCHAMPS6, OPERATEUR6, MONFILTRE6)

        If Not (str6 = " ") Then str6 = " AND " & str6

        strFILTRE7 = CONCATENER_SQL_BOOLEAN(MONCHAMPS7, OPERATEUR7, MONFILTRE7)

        If Not (strFILTRE7 = " ") Then strFILTRE7 = " AND " & strFILTRE7

        SQL = "SELECT " & MATABLE & ".* FROM " & MATABLE & strFILTRE1 & strFILTRE2 _
                                                         & strFILTRE3 & strFILTRE4 & strFILTRE5 & str6 & strFILTRE7

        CNX_OPEN(PATH_MDB)
        Try
            CMD = New OleDbCommand(SQL)
            DTA = New OleDbDataAdapter(CMD)
            CMD.Connection = CNX
            DTA.Fill(DTS1, MATABLE)

            DTS = DTS1
        Finally
            CNX_CLOSE(CNX)
        End Try

        Return DTS
    End Function

    Public Function DTS_ORDERBY(ByVal PATH_MDB As String, _
                                ByVal MATABLE As String, _
                                Optional ByVal MONCHAMPS1 As String = Nothing, _
                                Optional ByVal OPERATEUR1 As String = Nothing, _
                                Optional ByVal MONFILTRE1 As String = Nothing, _
                                Optional ByVal MONCHAMPS2 As String = Nothing, _
                                Optional ByVal OPERATEUR2 As String = Nothing, _
                                Optional ByVal MONFILTRE2 As String = Nothing, _
                                Optional ByVal MONCHAMPS3 As String = Nothing, _
                                Optional ByVal OPERATEUR3 As String = Nothing, _
                                Optional ByVal MONFILTRE3 As String = Nothing, _
                                Optional ByVal MONCHAMPS4 As String = Nothing, _
                                Optional ByVal OPERATEUR4 As String = Nothing, _
                                Optional ByVal MONFILTRE4 As String = Nothing, _
                                Optional ByVal MONCHAMPS5 As String = Nothing, _
                                Optional ByVal OPERATEUR5 As String = Nothing, _
                                Optional ByVal MONFILTRE5 As String = Nothing, _
                                Optional ByVal MONCHAMPS6 As String = Nothing, _
                                Optional ByVal OPERATEUR6 As String = Nothing, _
                                Optional ByVal MONFILTRE6 As Boolean = False, _
                                Optional ByVal MONCHAMPS7 As String = Nothing, _
                                Optional ByVal OPERATEUR7 As String = Nothing, _
                                Optional ByVal MONFILTRE7 As Boolean = False, _
                                Optional ByVal CHAMPS_DE_TRI As String = Nothing, _
                                Optional ByVal TYPE_ORDRE As String = Nothing) As DataSet

        Dim DTS1 As New DataSet

        DTS1.Clear()

        Dim strFILTRE1 As String = CONCATENER_SQL_STRING(MONCHAMPS1, OPERATEUR1, MONFILTRE1)

        Dim strFILTRE2 As String, strFILTRE3 As String, strFILTRE4 As String, strFILTRE5 As String, str6 As String

        Dim strFILTRE7 As String

        If Not (strFILTRE1 = " ") Then strFILTRE1 = " WHERE " & strFILTRE1

        strFILTRE2 = CONCATENER_SQL_STRING(MONCHAMPS2, OPERATEUR2, MONFILTRE2)

        If Not (strFILTRE2 = " ") Then strFILTRE2 = " AND " & strFILTRE2

        strFILTRE3 = CONCATENER_SQL_STRING(MONCHAMPS3, OPERATEUR3, MONFILTRE3)

        If Not (strFILTRE3 = " ") Then strFILTRE3 = " AND " & strFILTRE3

        strFILTRE4 = CONCATENER_SQL_STRING(MONCHAMPS4, OPERATEUR4, MONFILTRE4)

        If Not (strFILTRE4 = " ") Then strFILTRE4 = " AND " & strFILTRE4

        strFILTRE5 = CONCATENER_SQL_STRING(MONCHAMPS5, OPERATEUR5, MONFILTRE5)

        If Not (strFILTRE5 = " ") Then strFILTRE5 = " AND " & strFILTRE5

        str6 = CONCATENER_SQL_BOOLEAN(MONCHAMPS6, OPERATEUR6, MONFILTRE6)

        If Not (str6 = " ") Then str6 = " AND " & str6

        strFILTRE7 = CONCATENER_SQL_BOOLEAN(MONCHAMPS7, OPERATEUR7, MONFILTRE7)

        If Not (strFILTRE7 = " ") Then strFILTRE7 = " AND " & strFILTRE7

        SQL = "SELECT " & MATABLE & ".* FROM " & MATABLE & strFILTRE1 & strFILTRE2 _
                                & strFILTRE3 & strFILTRE4 & strFILTRE5 _
                                            & str6 & strFILTRE7 & " ORDER BY " _
                                                                & CHAMPS_DE_TRI & " " & TYPE_ORDRE

        CNX_OPEN(PATH_MDB)
        CMD = New OleDbCommand(SQL)
        DTA = New OleDbDataAdapter(CMD)
        CMD.Connection = CNX
        DTA.Fill(DTS1, MATABLE)

        DTS_ORDERBY = DTS1

        CNX_CLOSE(CNX)

        Return DTS_ORDERBY

    End Function


    Public Sub CNX_OPEN(ByVal PATH_MDB As String)
        'Ouvre la connexion à la base de données.Si un problème survient un message d'erreur est affiché.
        Try

            CONN = "provider = microsoft.jet.oledb.4.0 ; Data source = " & PATH_MDB & ";Jet OLEDB:Database Password = MOT_DE_PASSE_BDD"

            CNX = New OleDbConnection

            CNX.ConnectionString = CONN

            CNX.Open()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Throw

        End Try

    End Sub

    Public Sub CNX_CLOSE(ByVal CNX_OPEN As OleDbConnection)
        'Ferme la connexion à la base de données.
        CNX.Close()

    End Sub

    Public Function CONCATENER_SQL_BOOLEAN(ByVal CHAMPS As String, ByVal OPERAT As String, ByVal FILTRE As String) As String
        'Cette fonction sert à créer un string contenant les conditions de filtrage 
        'selon les valeurs saisie dans le formulaire de recherche
        Dim STR As String = " "

        Select Case OPERAT

            Case "="

                STR = " " & CHAMPS & " = " & FILTRE & " "

            Case Nothing

                STR = " "

        End Select

        CONCATENER_SQL_BOOLEAN = STR

    End Function

    Public Function CONCATENER_SQL_STRING(ByVal CHAMPS As String, ByVal OPERAT As String, ByVal FILTRE As String) As String
        'Cette fonction a été crée pour créer un string contenant les conditions de filtrage 
        'selon les valeurs saisie dans le formulaire  de recherche
        Dim STR As String = " "

        If FILTRE IsNot Nothing Then FILTRE = FILTRE.Replace("'", "''")

        Select Case OPERAT

            Case "="

                STR = " " & CHAMPS & " LIKE '" & FILTRE & "' "

            Case "=+"

                STR = " " & CHAMPS & " LIKE '" & FILTRE & "%' "
            Case "+="

                STR = " " & CHAMPS & " LIKE '%" & FILTRE & "' "

            Case "+=+"

                STR = " " & CHAMPS & " LIKE '%" & FILTRE & "%' "

            Case "<>"

                STR = " " & CHAMPS & " <> '" & FILTRE & "' "

            Case ">M"

                STR = " " & CHAMPS & " > " & CDbl(FILTRE).ToString(System.Globalization.CultureInfo.InvariantCulture) & " "

            Case ">=M"

                STR = " " & CHAMPS & " >= " & CDbl(FILTRE).ToString(System.Globalization.CultureInfo.InvariantCulture) & " "

            Case "<M"

                STR = " " & CHAMPS & " < " & CDbl(FILTRE).ToString(System.Globalization.CultureInfo.InvariantCulture) & " "

            Case "<=M"

                STR = " " & CHAMPS & " <= " & CDbl(FILTRE).ToString(System.Globalization.CultureInfo.InvariantCulture) & " "

            Case "<>M"

                STR = " " & CHAMPS & " <> " & CDbl(FILTRE).ToString(System.Globalization.CultureInfo.InvariantCulture) & " "

            Case ">D"

                STR = " " & CHAMPS & " > #" & CDate(FILTRE).Month & "/" & CDate(FILTRE).Day & "/" & CDate(FILTRE).Year & "# "

            Case ">=D"

                STR = " " & CHAMPS & " >= #" & CDate(FILTRE).Month & "/" & CDate(FILTRE).Day & "/" & CDate(FILTRE).Year & "# "

            Case "<D"

                STR = " " & CHAMPS & " < #" & CDate(FILTRE).Month & "/" & CDate(FILTRE).Day & "/" & CDate(FILTRE).Year & "# "

            Case "<=D"

                STR = " " & CHAMPS & " <= #" & CDate(FILTRE).Month & "/" & CDate(FILTRE).Day & "/" & CDate(FILTRE).Year & "# "

            Case Nothing

                STR = " "

        End Select

        CONCATENER_SQL_STRING = STR

    End Function

    Public Sub AJOUTER_COLONNE(ByVal PATH_MDB As String, ByVal MATABLE As String, ByVal NOM_COLONNE As String, ByVal TYPE_COLONNE As String)
        'Ajouter une colonne dans la table à l'exécution.
        'Exemple : AJOUTER_COLONNE("BDD.MDB", "Customers", "Pays", "TEXTE")
        Dim MONCMD As OleDbCommand

        Select Case TYPE_COLONNE

            Case "TEXTE"

                TYPE_COLONNE = "VARCHAR(255)"

            Case "ENTIER"

                TYPE_COLONNE = "INT"

            Case "ENTIER_LONG"

                TYPE_COLONNE = "BIGINT"

            Case "DOUBLE"

                TYPE_COLONNE = "DOUBLE"

            Case "DATE"

                TYPE_COLONNE = "DATE"

            Case "MEMO"

                TYPE_COLONNE = "LONGTEXT"

            Case "DECIMAL"

                TYPE_COLONNE = "DECIMAL"

            Case "BOOLEAN"

                TYPE_COLONNE = "BIT"

            Case "OLE"

                TYPE_COLONNE = "LONGBINARY"

        End Select
        CNX_OPEN(PATH_MDB)

        MONCMD = CNX.CreateCommand

        MONCMD.CommandText = "ALTER TABLE " & MATABLE & " ADD " & NOM_COLONNE & " " & TYPE_COLONNE

        MONCMD.ExecuteNonQuery()

        CNX_CLOSE(CNX)

    End Sub

    Public Sub MODIFIER_COLONNE(ByVal PATH_MDB As String, ByVal MATABLE As String, ByVal NOM_COLONNE As String, ByVal TYPE_COLONNE As String)
        'Modifier une colonne dans la table à l'exécution.
        'Exemple : MODIFIER_COLONNE("BDD.MDB", "Customers", "Pays", "TEXTE")
        Dim MONCMD As OleDbCommand

        Select Case TYPE_COLONNE

            Case "TEXTE"

                TYPE_COLONNE = "VARCHAR(255)"

            Case "ENTIER"

                TYPE_COLONNE = "INT"

            Case "ENTIER_LONG"

                TYPE_COLONNE = "BIGINT"

            Case "DOUBLE"

                TYPE_COLONNE = "DOUBLE"

            Case "DATE"

                TYPE_COLONNE = "DATE"

            Case "MEMO"

                TYPE_COLONNE = "LONGTEXT"

            Case "DECIMAL"

                TYPE_COLONNE = "DECIMAL"

            Case "BOOLEAN"

                TYPE_COLONNE = "BIT"

            Case "OLE"

                TYPE_COLONNE = "LONGBINARY"

        End Select
        CNX_OPEN(PATH_MDB)

        MONCMD = CNX.CreateCommand

        MONCMD.CommandText = "ALTER TABLE " & MATABLE & " ALTER COLUMN " & NOM_COLONNE & " " & TYPE_COLONNE

        MONCMD.ExecuteNonQuery()

        CNX_CLOSE(CNX)

    End Sub

    Public Function DTS_SQL_PERSONNALISE(ByVal PATH_MDB As String, ByVal SQL_STRING As String, ByVal MATABLE As String) As DataSet

        Dim DTS1 As New DataSet

        DTS1.Clear()

        CNX_OPEN(PATH_MDB)
        CMD = New OleDbCommand(SQL_STRING)
        DTA = New OleDbDataAdapter(CMD)
        CMD.Connection = CNX
        DTA.Fill(DTS1, MATABLE)

        DTS_SQL_PERSONNALISE = DTS1

        CNX_CLOSE(CNX)

        Return DTS_SQL_PERSONNALISE

    End Function

    Public Sub CREER_TABLE(ByVal PATH_MDB As String, ByVal MATABLE As String)
        'Créer une table 
        'Exemple: Cette ligne suivante créera une table dans la base de données, 
        'mais il faut après créer les informations de cette table 
        'CREER_TABLE(PATH_MDB,’table_personnes_physiques’)
        Dim MONCMD As OleDbCommand

        CNX_OPEN(PATH_MDB)

        Try
            MONCMD = CNX.CreateCommand

            MONCMD.CommandText = "CREATE TABLE " & MATABLE

            MONCMD.ExecuteNonQuery()

        Catch

        End Try

        CNX_CLOSE(CNX)

    End Sub


    Public Sub ANNEANTIR_TABLE(ByVal PATH_MDB As String, ByVal MATABLE As String)
        'Supprimer une table 
        'Exemple :
        'ANNEANTIR_TABLE(PATH_MDB, “table_personnes_physiques”)
        Dim MONCMD As OleDbCommand

        CNX_OPEN(PATH_MDB)

        Try

            MONCMD = CNX.CreateCommand

            MONCMD.CommandText = "DROP TABLE " & MATABLE

            MONCMD.ExecuteNonQuery()

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        CNX_CLOSE(CNX)

    End Sub

    Public Sub AJOUTER_CLEFS_TABLE(ByVal PATH_MDB As String, ByVal MATABLE As String, ByVal CHAMPS1 As String, Optional ByVal CHAMPS2 As String = "", Optional ByVal CHAMPS3 As String = "", Optional ByVal CHAMPS4 As String = "", Optional ByVal CHAMPS5 As String = "", Optional ByVal CHAMPS6 As String = "", Optional ByVal CHAMPS7 As String = "", Optional ByVal CHAMPS8 As String = "")
        'Ajouter une clef primaire sur la table qu'on spécifie
        Dim STR1 As String, STR2 As String, STR3 As String, STR4 As String, STR5 As String, STR6 As String, STR7 As String, STR8 As String
        Dim MONCMD As OleDbCommand

        If Not (CHAMPS2 = "") Then STR1 = CHAMPS1 & "," Else STR1 = CHAMPS1

        If Not (CHAMPS3 = "") Then STR2 = CHAMPS2 & "," Else STR2 = CHAMPS2

        If Not (CHAMPS4 = "") Then STR3 = CHAMPS3 & "," Else STR3 = CHAMPS3

        If Not (CHAMPS5 = "") Then STR4 = CHAMPS4 & "," Else STR4 = CHAMPS4

        If Not (CHAMPS6 = "") Then STR5 = CHAMPS5 & "," Else STR5 = CHAMPS5

        If Not (CHAMPS7 = "") Then STR6 = CHAMPS6 & "," Else STR6 = CHAMPS6

        If Not (CHAMPS8 = "") Then STR7 = CHAMPS7 & "," Else STR7 = CHAMPS7

        STR8 = CHAMPS8

        CNX_OPEN(PATH_MDB)

        Try

            MONCMD = CNX.CreateCommand

            MONCMD.CommandText = "ALTER TABLE " & MATABLE & " ADD CONSTRAINT PK_" & MATABLE & " PRIMARY KEY (" & STR1 & STR2 & STR3 & STR4 & STR5 & STR6 & STR7 & STR8 & " )"

            MONCMD.ExecuteNonQuery()

        Catch

        End Try

        CNX_CLOSE(CNX)

    End Sub

    Public Sub COPIER_COLONNE1_COLONNE2(ByVal PATH_MDB As String, ByVal MATABLE As String, ByVal COLONNE_SOURCE As String, ByVal COLONNE_DESTINATION As String)
        'Recopie le contenu de la colonne1 dans la colonne2
        Dim MONCMD As OleDbCommand

        CNX_OPEN(PATH_MDB)

        Try

            MONCMD = CNX.CreateCommand

            MONCMD.CommandText = "UPDATE " & MATABLE & " SET " & COLONNE_DESTINATION & " = " & COLONNE_SOURCE

            MONCMD.ExecuteNonQuery()

        Catch
            CNX_CLOSE(CNX)
            Throw
        End Try
        CNX_CLOSE(CNX)

    End Sub

    Public Sub MODIFIER_REQUETE(ByVal PATH_MDB As String, ByVal NOM_REQUETE As String, ByVal SQL_STRING As String)
        'Créer une requête portant le NOM_REQUETE, 
        'La requête peut comporter une jointure sur plusieurs tables et un critère de sélection
        'Exemple: 
        'MODIFIER_REQUETE(PATH_MDB,’Nouvelle_Requete’,“SELECT T1.Colonne1 AS [Colonne 1 (Table 1)], T2.Colonne2 AS [Colonne 2 (Table 2)] FROM Table1 AS T1 INNER JOIN Table2 AS T2 ON T1.Colonne1 = T2.Colonne2 WHERE  T2.Colonne2 = ‘"’ & ValeurFiltre & ‘"’”)
        'Remarque: SQL_STRING est tout simplement le SQL_String utilisé dans une table_adapter de VB.NET

        Dim MONCMD As OleDbCommand

        CNX_OPEN(PATH_MDB)

        MONCMD = CNX.CreateCommand

        MONCMD.CommandText = "CREATE VIEW [" & NOM_REQUETE & "] AS " & SQL_STRING

        MONCMD.ExecuteNonQuery()

        CNX_CLOSE(CNX)

    End Sub

    Public Sub SUPPRIMER_REQUETE(ByVal PATH_MDB As String, ByVal NOM_REQUETE As String)
        'Supprimer une requête 
        'Exemple :
        'SUPPRIMER_REQUETE(“Peoples.mdb”,“Nouvelle_Requete”)
        Dim MONCMD As OleDbCommand

        CNX_OPEN(PATH_MDB)

        Try

            MONCMD = CNX.CreateCommand

            MONCMD.CommandText = "DROP VIEW [" & NOM_REQUETE & "]"

            MONCMD.ExecuteNonQuery()

        Catch

        End Try

        CNX_CLOSE(CNX)

    End Sub

    Public Sub MODIFIER_REQUETE_EXISTANTE(ByVal PATH_MDB As String, ByVal NOM_REQUETE As String, ByVal SQL_STRING As String)
        'Modifier une requête comporte deux étapes : la suppression de la requête existante et la création d’une nouvelle requête
        Dim MONCMD As OleDbCommand

        'Suppression de la requête existante   
        SUPPRIMER_REQUETE(PATH_MDB, NOM_REQUETE)

        'Ajouter la nouvelle requête
        CNX_OPEN(PATH_MDB)

        MONCMD = CNX.CreateCommand

        MONCMD.CommandText = "CREATE VIEW [" & NOM_REQUETE & "] AS " & SQL_STRING

        MONCMD.ExecuteNonQuery()

        CNX_CLOSE(CNX)

    End Sub

#End Region

#Region "NOUVELLES PROCEDURES GLOBALES"
    Public Sub CréerTableIdentiqueAccess(ByRef dtNouvelleTableClonee As DataTable,
                                         ByVal PathBDD As String,
                                         ByVal PassWord As String,
                                         ByVal nomTableAccess As String)
        Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & PathBDD & ";Jet OLEDB:Database Password=" & PassWord & ";"

        ' Créer une connexion ADO.NET à la base de données Access
        Using connection As New OleDbConnection(connectionString)
            ' Ouvrir la connexion
            connection.Open()

            ' Définir une requête SQL pour créer la table vide avec la structure de la table existante
            Dim query As String = "SELECT * FROM " & nomTableAccess & " WHERE 1=0"

            ' Créer un DataAdapter pour exécuter la requête et remplir un DataTable avec la structure de la table existante
            Dim adapter As New OleDbDataAdapter(query, connection)
            Dim dt As New DataTable()
            adapter.FillSchema(dt, SchemaType.Source)

            ' Cloner la structure de la table existante
            dtNouvelleTableClonee = dt.Clone()

        End Using
    End Sub


    Public Sub CréerTableIdentiqueAccessAvecDonnées(ByRef dtNouvelleTableClonee As DataTable,
                                         ByVal PathBDD As String,
                                         ByVal PassWord As String,
                                         ByVal nomTableAccess As String, ByVal critèresSelect As String)
        Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & PathBDD & ";Jet OLEDB:Database Password=" & PassWord & ";"

        ' Créer une connexion ADO.NET à la base de données Access
        Using connection As New OleDbConnection(connectionString)
            ' Ouvrir la connexion
            connection.Open()

            ' Définir une requête SQL pour créer la table vide avec la structure de la table existante
            Dim query As String = "SELECT * FROM " & nomTableAccess & " WHERE 1=0"

            ' Créer un DataAdapter pour exécuter la requête et remplir un DataTable avec la structure de la table existante
            Dim adapter As New OleDbDataAdapter(query, connection)
            Dim dt As New DataTable()
            adapter.FillSchema(dt, SchemaType.Source)

            ' Cloner la structure de la table existante
            dtNouvelleTableClonee = dt.Clone()

            query = "SELECT * FROM " & nomTableAccess
            If Not String.IsNullOrEmpty(critèresSelect) Then
                query &= " WHERE " & critèresSelect
            End If

            ' Remplir la table locale avec les données de la table Access
            adapter = New OleDbDataAdapter(query, connection)
            adapter.Fill(dtNouvelleTableClonee)


        End Using
    End Sub


    Public Sub InsertDataFromDataTable(ByVal dtSource As DataTable,
                                      ByVal PathBDD As String,
                                      ByVal PassWord As String,
                                      ByVal tableDestination As String)
        Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & PathBDD & ";Jet OLEDB:Database Password=" & PassWord & ";"

        ' Créer une connexion à la base de données Access
        Using connection As New OleDbConnection(connectionString)
            connection.Open()

            ' Créer une commande OleDb
            Dim command As New OleDbCommand
            command.Connection = connection

            ' Créer une transaction
            Dim transaction As OleDbTransaction = connection.BeginTransaction()
            command.Transaction = transaction

            Try
                ' Extraire les noms des colonnes
                Dim listeColonnes As New List(Of String)
                For Each col As DataColumn In dtSource.Columns
                    listeColonnes.Add(col.ColumnName)
                Next

                ' Boucler sur chaque ligne de la datatable source
                For Each row As DataRow In dtSource.Rows
                    ' Créer une liste des valeurs à insérer
                    Dim listeValeurs As New List(Of String)
                    For i As Integer = 0 To row.ItemArray.Length - 1
                        Dim valeur As Object = row.ItemArray(i)
                        If valeur Is DBNull.Value Then
                            listeValeurs.Add("NULL")
                        ElseIf TypeOf valeur Is String Then
                            ' Échapper les apostrophes dans la chaîne de caractères
                            listeValeurs.Add("'" & valeur.ToString().Replace("'", "''") & "'")
                        ElseIf TypeOf valeur Is Date Then
                            listeValeurs.Add("'" & CType(valeur, Date).ToString("yyyy-MM-dd") & "'")
                        ElseIf TypeOf valeur Is Double Then
                            ' Remplacer les virgules par des points pour les valeurs décimales
                            listeValeurs.Add(valeur.ToString().Replace(",", "."))
                        Else
                            listeValeurs.Add(Convert.ToString(valeur, System.Globalization.CultureInfo.InvariantCulture))
                        End If
                    Next

                    ' Créer la commande d'insertion SQL
                    Dim insertCommand As String = "INSERT INTO " & tableDestination & " ("
                    insertCommand &= String.Join(", ", listeColonnes.ToArray()) & ")"
                    insertCommand &= " VALUES (" & String.Join(", ", listeValeurs.ToArray()) & ")"

                    ' Exécuter la commande d'insertion
                    command.CommandText = insertCommand
                    command.ExecuteNonQuery()
                Next

                ' Valider la transaction
                transaction.Commit()
            Catch ex As Exception
                ' Annuler la transaction en cas d'erreur
                transaction.Rollback()
                MessageBox.Show("Une erreur s'est produite lors de l'insertion des données: " & ex.Message)
                Throw
            End Try

        End Using
    End Sub

    Public Sub InsertDataFromDataTable_Exclure_Colonne_AutoIncrementee(ByVal dtSource As DataTable,
                                    ByVal PathBDD As String,
                                    ByVal PassWord As String,
                                    ByVal tableDestination As String,
                                    ByVal autoIncrementColumnName As String)
        Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & PathBDD & ";Jet OLEDB:Database Password=" & PassWord & ";"

        ' Créer une connexion à la base de données Access
        Using connection As New OleDbConnection(connectionString)
            connection.Open()

            ' Créer une commande OleDb
            Dim command As New OleDbCommand()
            command.Connection = connection

            ' Créer une transaction
            Dim transaction As OleDbTransaction = connection.BeginTransaction()
            command.Transaction = transaction

            Try
                ' Extraire les noms des colonnes sauf la colonne auto-incrémentée
                Dim listeColonnes As New List(Of String)

                For Each col As DataColumn In dtSource.Columns
                    If col.ColumnName <> autoIncrementColumnName Then
                        listeColonnes.Add(col.ColumnName)
                    End If
                Next

                ' Boucler sur chaque ligne de la datatable source
                For Each row As DataRow In dtSource.Rows
                    ' Créer une liste des valeurs à insérer
                    Dim listeValeurs As New List(Of String)
                    For i As Integer = 0 To row.ItemArray.Length - 1
                        If dtSource.Columns(i).ColumnName <> autoIncrementColumnName Then
                            Dim valeur As Object = row.ItemArray(i)
                            If valeur Is DBNull.Value Then
                                listeValeurs.Add("NULL")
                            ElseIf TypeOf valeur Is String Then
                                ' Échapper les apostrophes dans la chaîne de caractères
                                listeValeurs.Add("'" & valeur.ToString().Replace("'", "''") & "'")
                            ElseIf TypeOf valeur Is Date Then
                                listeValeurs.Add("'" & CType(valeur, Date).ToString("yyyy-MM-dd") & "'")
                            ElseIf TypeOf valeur Is Double Then
                                ' Remplacer les virgules par des points pour les valeurs décimales
                                listeValeurs.Add(valeur.ToString().Replace(",", "."))
                            Else
                                listeValeurs.Add(Convert.ToString(valeur, System.Globalization.CultureInfo.InvariantCulture))
                            End If
                        End If
                    Next

                    ' Créer la commande d'insertion SQL
                    Dim insertCommand As String = "INSERT INTO " & tableDestination & " ("
                    insertCommand &= String.Join(", ", listeColonnes.ToArray()) & ")"
                    insertCommand &= " VALUES (" & String.Join(", ", listeValeurs.ToArray()) & ")"

                    ' Exécuter la commande d'insertion
                    command.CommandText = insertCommand
                    command.ExecuteNonQuery()
                Next

                ' Valider la transaction
                transaction.Commit()
            Catch ex As Exception
                ' Annuler la transaction en cas d'erreur
                transaction.Rollback()
                MessageBox.Show("Une erreur s'est produite lors de l'insertion des données: " & ex.Message)
                Throw
            End Try
        End Using
    End Sub


    'VERIFIER QU'IL N'Y A PAS D'ERREUR DANS LA GRILLE DE VIREMENTS ENTANT
    Public Function Vérifier_Si_Grille_Contient_Erreurs_Bloquantes(ByVal GRILLE_IMPORT As DataGridView) As Boolean
        ' Parcourir toutes les lignes du DataGridView
        For Each ligne As DataGridViewRow In GRILLE_IMPORT.Rows
            ' Vérifier si la couleur de texte de la ligne est rouge
            If ligne.DefaultCellStyle.ForeColor = Color.Red Then

                'SORTIR DE LA FONCTION SI ERREUR IMMEDIATEMENT
                Return True
            End If
        Next

        Return False
    End Function
    Public Sub SW_ECRIRE_LANCEMENT_OPERATION_VIREMENT(ByVal _PATH_JI As String _
                    , ByVal _CODE_DOSSIER As String _
                    , ByVal _RAISON_SOCIALE As String _
                    , ByVal _VIR_ID As String)

        Dim sw As IO.StreamWriter = IO.File.AppendText(_PATH_JI)


        sw.WriteLine("")
        sw.WriteLine("____________________")
        sw.WriteLine("DEBUT DE L'IMPORTATION " & " LE : " & Now.Date & " A " & Now.TimeOfDay.ToString)
        sw.WriteLine("DOSSIER " & _CODE_DOSSIER & " - " & _RAISON_SOCIALE)
        sw.WriteLine("VIREMENTS NUM : " & _VIR_ID)
        sw.WriteLine("")

        sw.Close()


    End Sub
    Public Sub SW_ECRIRE_LANCEMENT_OPERATION_LIASSE(ByVal _TYPE_OPERATION As String _
                    , ByVal _PATH_JI As String _
                    , ByVal _CODE_DOSSIER As String _
                    , ByVal _RAISON_SOCIALE As String _
                    , ByVal _LIASSE As String)


        Dim sw As IO.StreamWriter = IO.File.AppendText(_PATH_JI)


        sw.WriteLine("")
        sw.WriteLine("____________________")

        Select Case _TYPE_OPERATION
            Case "AFFECTATION"
                sw.WriteLine("DEBUT DE L'AFFECTATION DES COMPTES " & " LE : " & Now.Date & " A " & Now.TimeOfDay.ToString)
            Case "IMPORTATION LIASSE", "IMPORTATION"
                sw.WriteLine("DEBUT DE L'IMPORTATION DE LIASSE" & " LE : " & Now.Date & " A " & Now.TimeOfDay.ToString)
            Case "PREPARATION"
                sw.WriteLine("DEBUT DE PREPARATION DES LIASSES " & " LE : " & Now.Date & " A " & Now.TimeOfDay.ToString)
        End Select

        sw.WriteLine("DOSSIER " & _CODE_DOSSIER & " - " & _RAISON_SOCIALE)
        sw.WriteLine("EXERCICE " & My.Settings.lblExercice_En_Cours & " - LIASSE " & _LIASSE)
        sw.WriteLine("")

        sw.Close()


    End Sub
    Public Sub SW_ECRIRE_LANCEMENT_OPERATION_BALANCE(ByVal _TYPE_OPERATION As String _
                    , ByVal _PATH_JI As String _
                    , ByVal _CODE_DOSSIER As String _
                    , ByVal _RAISON_SOCIALE As String _
                    , ByVal _DECLARATION_ID As String _
                    , ByVal _BAL_N_OU_N_1 As String)


        Dim sw As IO.StreamWriter = IO.File.AppendText(_PATH_JI)


        sw.WriteLine("")
        sw.WriteLine("____________________")
        sw.WriteLine("DEBUT DE L'IMPORTATION DE LA BALANCE" & " LE : " & Now.Date & " A " & Now.TimeOfDay.ToString)
        sw.WriteLine("DOSSIER " & _CODE_DOSSIER & " - " & _RAISON_SOCIALE)
        sw.WriteLine("EXERCICE " & My.Settings.lblExercice_En_Cours & " - DECLARATION " & _DECLARATION_ID & " - BALANCE DE L'ANNEE : " & _BAL_N_OU_N_1)
        sw.WriteLine("")

        sw.Close()


    End Sub

    Public Sub SW_ECRIRE_LIGNE_ERREUR_VIREMENT(ByVal _PATH_JI As String _
                                  , ByVal _NB_ERREURS As Integer _
                                  , ByVal _VIR_DET_NOM As String)


        Dim sw As IO.StreamWriter = IO.File.AppendText(_PATH_JI)

        sw.WriteLine("")
        sw.WriteLine(Right("0000000" & _NB_ERREURS, 7) & " - ERREUR SUR BENEFICIAIRE : " & _VIR_DET_NOM & " Echec de MAJ de la Base.")

        sw.Close()

    End Sub

    Public Sub SW_ECRIRE_LIGNE_ERREUR_LIASSE(ByVal _PATH_JI As String _
                                  , ByVal _NB_ERREURS As Integer _
                                  , ByVal _CODE_ENREGISTREMENT As String _
                                  , ByVal _TYPE_ERREUR As String)


        Dim msgAAjouter As String = ""

        Select Case _TYPE_ERREUR
            Case "NON MODIFIABLE" : msgAAjouter = " Echec de MAJ de la Base."
            Case "INEXISTANT" : msgAAjouter = " Code Enregistrement inexistant"
        End Select

        ' Créer un StreamWriter en mode ajout (append)
        Dim sw As IO.StreamWriter = IO.File.AppendText(_PATH_JI)

        ' Écrire la ligne d'erreur
        sw.WriteLine("")
        sw.WriteLine(Right("000" & _NB_ERREURS, 3) & " - ERREUR SUR CODE : " & _CODE_ENREGISTREMENT & msgAAjouter)

        ' Fermer le fichier pour libérer les ressources
        sw.Close()

    End Sub
    Public Sub SW_ECRIRE_LIGNE_ERREUR_BALANCE(ByVal _PATH_JI As String _
                                  , ByVal _NB_ERREURS As Integer _
                                  , ByVal _BAL_COMPTE_ID As String)


        Dim msgAAjouter As String = " Echec d'ajout de la ligne à la Base."

        ' Créer un StreamWriter en mode ajout (append)
        Dim sw As IO.StreamWriter = IO.File.AppendText(_PATH_JI)

        ' Écrire la ligne d'erreur
        sw.WriteLine("")
        sw.WriteLine(Right("000" & _NB_ERREURS, 3) & " - ERREUR SUR COMPTE NUM : " & _BAL_COMPTE_ID & msgAAjouter)

        ' Fermer le fichier pour libérer les ressources
        sw.Close()


    End Sub

    Public Sub SW_ECRIRE_FIN_OPERATION_VIREMENT(ByVal _PATH_JI As String _
                        , ByVal _COMPTEUR_ENREGISTREMENTS As Integer _
                        , ByVal _COMPTEUR_SUCCES As Integer _
                        , ByVal _NB_ERREURS As Integer _
                        , ByVal _SUCCES_ECHEC As Boolean)

        Dim sw As IO.StreamWriter = IO.File.AppendText(_PATH_JI)

        sw.WriteLine("")


        If _SUCCES_ECHEC Then
            sw.WriteLine("IMPORTATION TERMINEE AVEC SUCCES LE : " & Now.Date & " A " & Now.TimeOfDay.ToString)
        Else
            sw.WriteLine("IMPORTATION TERMINEE LE : " & Now.Date & " A " & Now.TimeOfDay.ToString & " - DES ERREURS EXISTENT")
        End If


        sw.WriteLine("NBRE D'ENREGISTREMENTS A IMPORTER : " & Right("0000000" & _COMPTEUR_ENREGISTREMENTS, 7))
        sw.WriteLine("NBRE D'ENREGISTREMENTS IMPORTES AVEC SUCCES : " & Right("0000000" & _COMPTEUR_SUCCES, 7))
        sw.WriteLine("NBRE D'ENREGISTREMENTS ECHOUES : " & Right("0000000" & _NB_ERREURS, 7))
        sw.WriteLine("____________________")
        sw.Close()


    End Sub
    Public Sub PasteClipboardToDataGridView(ByVal dgv As DataGridView)
        ' Récupérer le contenu du presse-papiers
        Dim clipboardText As String = Clipboard.GetText()

        If Not String.IsNullOrEmpty(clipboardText) Then
            ' Effacer les données actuelles du DataGridView
            dgv.Rows.Clear()

            ' Diviser le contenu du presse-papiers en lignes
            Dim lines() As String = clipboardText.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)

            ' Parcourir chaque ligne et ajouter les cellules à une nouvelle ligne dans le DataGridView
            For Each line As String In lines
                Dim cells() As String = line.Split(vbTab)
                ' Retirer les espaces en excès au début et à la fin de chaque cellule
                For i As Integer = 0 To cells.Length - 1
                    cells(i) = cells(i).Trim()
                Next

                If cells.Length > 0 Then
                    ' Ajouter une nouvelle ligne (si nécessaire)
                    If dgv.ColumnCount < cells.Length Then
                        dgv.ColumnCount = cells.Length
                    End If

                    ' Ajouter la ligne
                    dgv.Rows.Add(cells)
                End If
            Next

            ' Supprimer la dernière ligne vide si l'ajout final ajoute une ligne vide
            If dgv.Rows.Count > 0 AndAlso dgv.Rows(dgv.Rows.Count - 1).IsNewRow Then
                dgv.Rows.RemoveAt(dgv.Rows.Count - 1)
            End If
        End If
    End Sub

    ' Exemple d'utilisation de la fonction
    '   Call SupprimerLignesTableAccess("cheminvotre_base_de_donnees.mdb", "motdepasse", "nom_de_votre_table", "colonne1 = 'valeur1' AND colonne2 = 'valeur2'")
    Public Sub SupprimerLignesTableAccess(ByVal PathBDD As String, ByVal PassWord As String, ByVal nomTableAccess As String, ByVal critèresSelect As String)
        Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & PathBDD & ";Jet OLEDB:Database Password=" & PassWord & ";"

        ' Créer une connexion ADO.NET à la base de données Access
        Using connection As New OleDbConnection(connectionString)
            ' Ouvrir la connexion
            connection.Open()

            ' Créer la commande SQL DELETE
            Dim deleteCommand As New OleDbCommand()
            deleteCommand.Connection = connection
            deleteCommand.CommandType = CommandType.Text
            deleteCommand.CommandText = "DELETE FROM " & nomTableAccess

            If Not String.IsNullOrEmpty(critèresSelect) Then
                deleteCommand.CommandText &= " WHERE " & critèresSelect
            End If


            ' Exécuter la commande
            deleteCommand.ExecuteNonQuery()

        End Using
    End Sub

    ' EXEMPLE D'UTILISATION :
    '        Dim primaryKeyColumns As List(Of String) = New List(Of String) From {"Num_Ligne_Balance"}
    ' Appeler la procédure pour effectuer la suppression et l'insertion
    ' Call UpdateAccessTableFromDataTable(accessDataTable, "cheminDeVotreBaseDeDonnees.mdb", "motdepasse", "TEMP_BALANCE_N", primaryKeyColumns, "Num_Ligne_Balance")
    Public Sub UpdateAccessTableFromDataTable(ByRef localDataTable As DataTable, ByVal pathBDD As String, ByVal password As String, ByVal tableName As String, ByVal primaryKeyColumns As List(Of String), Optional ByVal autoIncrementColumn As String = Nothing)
        ' Chaîne de connexion à la base de données
        Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & pathBDD & ";Jet OLEDB:Database Password=" & password & ";"

        Using connection As New OleDbConnection(connectionString)
            ' Ouvrir la connexion
            connection.Open()

            ' Boucle à travers chaque ligne de la DataTable locale
            For Each localRow As DataRow In localDataTable.Rows
                ' Construction de la requête UPDATE
                Dim setClauses As New List(Of String)
                Dim whereClauses As New List(Of String) ' Clause WHERE basée sur la clé primaire

                For Each column As DataColumn In localDataTable.Columns
                    Dim value As String = localRow(column).ToString()

                    ' Ajouter des quotes si la valeur est une chaîne
                    If localRow.IsNull(column) Then
                        value = "NULL"
                    ElseIf column.DataType = GetType(String) Then
                        value = "'" & value.Replace("'", "''") & "'"
                        ' Convertir les booléens pour Microsoft Access (True/False)
                    ElseIf column.DataType = GetType(Boolean) Then
                        value = If(CBool(localRow(column)), "True", "False")
                    ElseIf column.DataType = GetType(Double) OrElse column.DataType = GetType(Decimal) Then
                        ' Utiliser un point comme séparateur décimal pour les valeurs numériques
                        Dim valueNumeric As Double = Convert.ToDouble(localRow(column))
                        value = valueNumeric.ToString(System.Globalization.CultureInfo.InvariantCulture)
                    ElseIf column.DataType = GetType(DateTime) Then
                        ' Convertir les dates au format compatible avec Microsoft Access
                        value = "#" & Convert.ToDateTime(localRow(column)).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#"
                    End If

                    ' Ne pas inclure la colonne d'incrémentation automatique
                    If column.ColumnName <> autoIncrementColumn Then
                        setClauses.Add(column.ColumnName & " = " & value)
                    End If

                    ' Construire la clause WHERE basée sur la clé primaire
                    If primaryKeyColumns.Contains(column.ColumnName) Then
                        whereClauses.Add(column.ColumnName & " = " & value)
                    End If
                Next

                Dim updateQuery As String = "UPDATE " & tableName & " SET " & String.Join(", ", setClauses.ToArray()) & " WHERE " & String.Join(" AND ", whereClauses.ToArray())

                Dim updateCommand As New OleDbCommand(updateQuery, connection)
                updateCommand.ExecuteNonQuery()
            Next
        End Using
    End Sub

    ' Procédure commune
    Public Sub UpdateDatatableWithDatarow(ByRef localDataTable As DataTable, ByRef localDatarow As DataRow, ByVal primaryKeyColumns As List(Of String))


        ' Parcours de la table locale pour trouver la ligne correspondante en utilisant plusieurs colonnes de la clé primaire
        For Each existingRow As DataRow In localDataTable.Rows

            ' Cette boucle vérifie si toutes les valeurs des colonnes de la clé primaire dans existingRow
            ' correspondent aux valeurs dans localDatarow. Si elles correspondent, cela signifie que nous
            ' avons trouvé la ligne que nous voulons mettre à jour car elle partage les mêmes valeurs dans
            ' toutes les colonnes qui composent la clé primaire.
            ' Vérifier si toutes les colonnes de la clé primaire correspondent
            Dim isMatch As Boolean = True
            For Each primaryKeyColumn As String In primaryKeyColumns
                If Not existingRow(primaryKeyColumn).ToString() = localDatarow(primaryKeyColumn).ToString() Then
                    isMatch = False
                    Exit For
                End If
            Next

            If isMatch Then
                ' La ligne correspondante a été trouvée. Mettons à jour ses valeurs.
                For Each column As DataColumn In localDataTable.Columns
                    Dim newValue As Object = localDatarow(column.ColumnName)


                    ' Vérifier si la valeur est une chaîne
                    If TypeOf newValue Is String Then
                        existingRow(column) = newValue

                        ' Vérifier si la valeur est un double
                    ElseIf TypeOf newValue Is Double Then
                        ' Remplacer les virgules par des points dans la chaîne de caractères
                        existingRow(column) = Convert.ToDouble(newValue.ToString().Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
                        ' Vérifier si la valeur est une date
                    ElseIf TypeOf newValue Is DateTime Then
                        existingRow(column) = newValue
                        ' Si c'est un boolean, la valeur est reprise telle quelle
                    ElseIf TypeOf newValue Is Boolean Then
                        existingRow(column) = newValue
                        ' Gérer les valeurs NULL
                    ElseIf newValue Is DBNull.Value Then
                        existingRow(column) = DBNull.Value
                    Else
                        existingRow(column) = newValue
                    End If
                Next
                Exit For
            End If
        Next
    End Sub

#End Region

End Module
