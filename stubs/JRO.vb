' Stand-in for JRO (the Jet Replication Objects library that compacts an Access database).
' CompactDatabase takes the same Jet connection strings and, on the SQLite file behind them,
' writes a compacted copy to the destination with VACUUM INTO.
Imports Mono.Data.Sqlite

Namespace Global.JRO

    Public Class JetEngine

        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim SOURCE As String = System.Data.OleDb.OleDbConnection.FICHIER_DE_LA_CHAINE(SourceConnection)
            Dim DESTINATION As String = System.Data.OleDb.OleDbConnection.FICHIER_DE_LA_CHAINE(Destconnection)
            If Not IO.File.Exists(SOURCE) Then Throw New IO.FileNotFoundException("Fichier '" & SOURCE & "' introuvable.", SOURCE)
            If IO.File.Exists(DESTINATION) Then Throw New IO.IOException("Le fichier '" & DESTINATION & "' existe déjà.")
            Using CNX As New SqliteConnection("Data Source=" & SOURCE & ";Version=3;")
                CNX.Open()
                Using CMD As New SqliteCommand("VACUUM INTO @DESTINATION", CNX)
                    CMD.Parameters.AddWithValue("@DESTINATION", DESTINATION)
                    CMD.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
