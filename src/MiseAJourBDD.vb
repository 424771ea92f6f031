Module MiseAJourBDD
    ''' <summary>
    ''' The database path left in the registry for this application, "" when there is none.
    ''' </summary>
    Public Function PATH_MDB_SELON_REGISTRE() As String
        Dim CHEMIN As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Quanelor Liasse\", "PathMDB", Nothing)
        If CHEMIN Is Nothing Then Return ""
        Return CStr(CHEMIN)
    End Function

    ''' <summary>
    ''' Records the version of the application in the versions table of the database, once: a
    ''' version already there is left as it is. A database that cannot be read is left alone.
    ''' </summary>
    Public Sub SUIVI_VERSIONS_MAJ_BDD(ByVal PATH_MDB As String, ByVal TABLE_VERSIONS As String)
        Try
            Dim VERSION As String = My.Application.Info.Version.ToString
            Dim DTS_VERSIONS As DataSet = DTS(PATH_MDB, TABLE_VERSIONS, "VER_VERSION", "=", VERSION)
            Dim DTT_VERSIONS As DataTable = DTS_VERSIONS.Tables(TABLE_VERSIONS)
            If DTT_VERSIONS.Rows.Count = 0 Then
                Dim DTR As DataRow = DTT_VERSIONS.NewRow
                DTR("VER_VERSION") = VERSION
                DTR("VER_DATE") = Now
                AJOUTER_ENREGISTREMENT_A_DATASET(DTR, DTS_VERSIONS, DTT_VERSIONS, PATH_MDB, TABLE_VERSIONS)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Module
