' Stand-in for JRO (the Jet Replication Objects library that compacts an Access database).
' CompactDatabase takes the same Jet connection strings and, on the SQLite file behind them,
' writes a compacted copy to the destination with VACUUM INTO.
Imports System.Data.OleDb

Namespace Global.JRO

    Public Class JetEngine

        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim DESTINATION As String = OleDbConnection.FICHIER_DE_LA_CHAINE(Destconnection)
            If IO.File.Exists(DESTINATION) Then Throw New IO.IOException("Le fichier '" & DESTINATION & "' existe déjà.")
            Using CNX As New OleDbConnection(SourceConnection)
                CNX.Open()
                Dim CMD As OleDbCommand = CNX.CreateCommand()
                CMD.CommandText = "VACUUM INTO @DESTINATION"
                CMD.SQLITE.Parameters.AddWithValue("@DESTINATION", DESTINATION)
                CMD.ExecuteNonQuery()
                CNX.Close()
            End Using
        End Sub

    End Class

End Namespace
