' Stand-in for the Jet OLE DB engine, which cannot be had here (Mono's System.Data.OleDb throws
' NotImplementedException on Open). These classes shadow the framework's OleDb types with only
' the members the program calls, and hand the work on to SQLite through Mono.Data.Sqlite.
' The database file is taken from the "Data source = ..." part of the Jet connection string; the
' password part is ignored. The SQL the program sends is rewritten only where SQLite reads it
' otherwise: #m/d/yyyy# date literals, the ! between a table and its column, and IIf with two
' arguments.
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly SQLITE As New SqliteConnection
        Private _CHAINE As String
        Private _FICHIER As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return _CHAINE
            End Get
            Set(ByVal value As String)
                _CHAINE = value
                _FICHIER = FICHIER_DE_LA_CHAINE(value)
            End Set
        End Property

        ' The file named by "Data source = ...", with Windows separators made local.
        Friend Shared Function FICHIER_DE_LA_CHAINE(ByVal CHAINE As String) As String
            Dim M As Match = Regex.Match(CHAINE, "data\s+source\s*=\s*([^;]*)", RegexOptions.IgnoreCase)
            If Not M.Success Then Return ""
            Return M.Groups(1).Value.Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function

        ' As Jet does, a file that does not exist is not made: the open fails.
        Public Sub Open()
            If _FICHIER = "" OrElse Not IO.File.Exists(_FICHIER) Then
                Throw New IO.FileNotFoundException("Fichier '" & _FICHIER & "' introuvable.", _FICHIER)
            End If
            SQLITE.ConnectionString = "Data Source=" & _FICHIER & ";Version=3;"
            SQLITE.Open()
        End Sub

        Public Sub Close()
            SQLITE.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Nothing, Me)
        End Function

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(SQLITE.BeginTransaction())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            SQLITE.Dispose()
        End Sub
    End Class

    Public NotInheritable Class OleDbTransaction
        Friend ReadOnly SQLITE As SqliteTransaction

        Friend Sub New(ByVal TRANSACTION As SqliteTransaction)
            SQLITE = TRANSACTION
        End Sub

        Public Sub Commit()
            SQLITE.Commit()
        End Sub

        Public Sub Rollback()
            SQLITE.Rollback()
        End Sub
    End Class

    Public NotInheritable Class OleDbCommand
        Implements IDisposable

        Friend ReadOnly SQLITE As New SqliteCommand
        Private _TEXTE As String
        Private _CONNEXION As OleDbConnection
        Private _TRANSACTION As OleDbTransaction

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Property CommandText() As String
            Get
                Return _TEXTE
            End Get
            Set(ByVal value As String)
                _TEXTE = value
                SQLITE.CommandText = TRADUIRE_SQL(value)
            End Set
        End Property

        Public Property CommandType() As CommandType
            Get
                Return SQLITE.CommandType
            End Get
            Set(ByVal value As CommandType)
                SQLITE.CommandType = value
            End Set
        End Property

        Public Property Connection() As OleDbConnection
            Get
                Return _CONNEXION
            End Get
            Set(ByVal value As OleDbConnection)
                _CONNEXION = value
                SQLITE.Connection = If(value Is Nothing, Nothing, value.SQLITE)
            End Set
        End Property

        Public Property Transaction() As OleDbTransaction
            Get
                Return _TRANSACTION
            End Get
            Set(ByVal value As OleDbTransaction)
                _TRANSACTION = value
                SQLITE.Transaction = If(value Is Nothing, Nothing, value.SQLITE)
            End Set
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return SQLITE.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            SQLITE.Dispose()
        End Sub

        ' Rewrites, outside string literals only, what SQLite reads otherwise than Jet.
        Friend Shared Function TRADUIRE_SQL(ByVal TEXTE As String) As String
            If TEXTE Is Nothing Then Return Nothing
            Dim RESULTAT As New StringBuilder
            Dim MORCEAU As New StringBuilder
            Dim DANS_CHAINE As Boolean = False
            For Each C As Char In TEXTE
                If C = "'"c Then
                    If Not DANS_CHAINE Then RESULTAT.Append(TRADUIRE_MORCEAU(MORCEAU.ToString())) : MORCEAU.Clear()
                    DANS_CHAINE = Not DANS_CHAINE
                    RESULTAT.Append(C)
                ElseIf DANS_CHAINE Then
                    RESULTAT.Append(C)
                Else
                    MORCEAU.Append(C)
                End If
            Next
            RESULTAT.Append(TRADUIRE_MORCEAU(MORCEAU.ToString()))
            Return COMPLETER_IIF(RESULTAT.ToString())
        End Function

        ' #m/d/yyyy# becomes the text SQLite keeps dates as; table!column becomes table.column.
        Private Shared Function TRADUIRE_MORCEAU(ByVal MORCEAU As String) As String
            MORCEAU = Regex.Replace(MORCEAU, "#(\d{1,2})/(\d{1,2})/(\d{4})#",
                Function(M As Match) "'" & New Date(CInt(M.Groups(3).Value), CInt(M.Groups(1).Value), CInt(M.Groups(2).Value)).ToString("yyyy-MM-dd HH:mm:ss") & "'")
            Return Regex.Replace(MORCEAU, "([\]\w])!([\[\w])", "$1.$2")
        End Function

        ' IIf(c, x) takes NULL as its third argument, as Jet gives when the condition fails.
        Private Shared Function COMPLETER_IIF(ByVal TEXTE As String) As String
            For Each M As Match In Regex.Matches(TEXTE, "\biif\s*\(", RegexOptions.IgnoreCase)
                Dim PROFONDEUR As Integer = 1, VIRGULES As Integer = 0, DANS_CHAINE As Boolean = False
                Dim I As Integer = M.Index + M.Length
                Do While I < TEXTE.Length
                    Dim C As Char = TEXTE(I)
                    If C = "'"c Then
                        DANS_CHAINE = Not DANS_CHAINE
                    ElseIf Not DANS_CHAINE Then
                        If C = "("c Then PROFONDEUR += 1
                        If C = ")"c Then PROFONDEUR -= 1
                        If C = ","c And PROFONDEUR = 1 Then VIRGULES += 1
                        If PROFONDEUR = 0 Then Exit Do
                    End If
                    I += 1
                Loop
                If VIRGULES = 1 And I < TEXTE.Length Then
                    Return COMPLETER_IIF(TEXTE.Substring(0, I) & ", NULL" & TEXTE.Substring(I))
                End If
            Next
            Return TEXTE
        End Function
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Implements IDisposable

        Friend ReadOnly SQLITE As SqliteDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            SQLITE = New SqliteDataAdapter(selectCommand.SQLITE)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Me.New(New OleDbCommand(selectCommandText, selectConnection))
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
            Return REMPLIR(dataSet.Tables(srcTable))
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return REMPLIR(dataTable)
        End Function

        Public Function FillSchema(ByVal dataTable As DataTable, ByVal schemaType As SchemaType) As DataTable
            SQLITE.FillSchema(dataTable, schemaType)
            Using LECTEUR As SqliteDataReader = SQLITE.SelectCommand.ExecuteReader(CommandBehavior.SchemaOnly)
                For I As Integer = 0 To LECTEUR.FieldCount - 1
                    Dim COLONNE As DataColumn = dataTable.Columns(LECTEUR.GetName(I))
                    If COLONNE IsNot Nothing AndAlso COLONNE.DataType Is GetType(Byte()) Then COLONNE.DataType = TYPE_DE_COLONNE(LECTEUR, I)
                Next
            End Using
            Return dataTable
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            ' After the command builder's own handler, which fills the parameters.
            RemoveHandler SQLITE.RowUpdating, AddressOf IMAGES_EN_OCTETS
            AddHandler SQLITE.RowUpdating, AddressOf IMAGES_EN_OCTETS
            Return SQLITE.Update(dataSet, srcTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            SQLITE.Dispose()
        End Sub

        ' Rows are added after those already in the table, as Jet's adapter does for a table with no
        ' key. Windows' grid shows a binary column as a picture, but Mono's leaves it out (a byte
        ' array is a collection to it), which would move every later column: a picture column
        ' (declared IMAGE) comes as a Bitmap, any other binary column as an Object holding its
        ' bytes, so that each grid keeps its columns in their places.
        Private Function REMPLIR(ByVal TABLE As DataTable) As Integer
            Dim NOMBRE As Integer = 0
            Using LECTEUR As SqliteDataReader = SQLITE.SelectCommand.ExecuteReader()
                Dim COLONNES(LECTEUR.FieldCount - 1) As DataColumn
                For I As Integer = 0 To LECTEUR.FieldCount - 1
                    ' A name the same query gave already takes a number, as Jet's adapter does.
                    Dim NOM As String = LECTEUR.GetName(I)
                    Dim SUFFIXE As Integer = 0
                    Do While TABLE.Columns.Contains(If(SUFFIXE = 0, NOM, NOM & SUFFIXE)) AndAlso Array.IndexOf(COLONNES, TABLE.Columns(If(SUFFIXE = 0, NOM, NOM & SUFFIXE))) >= 0
                        SUFFIXE += 1
                    Loop
                    If SUFFIXE > 0 Then NOM &= SUFFIXE
                    COLONNES(I) = If(TABLE.Columns(NOM), TABLE.Columns.Add(NOM, TYPE_DE_COLONNE(LECTEUR, I)))
                Next
                TABLE.BeginLoadData()
                Do While LECTEUR.Read()
                    Dim LIGNE As DataRow = TABLE.NewRow()
                    For I As Integer = 0 To COLONNES.Length - 1
                        Dim VALEUR As Object = LECTEUR.GetValue(I)
                        If COLONNES(I).DataType Is GetType(Drawing.Bitmap) AndAlso TypeOf VALEUR Is Byte() Then
                            VALEUR = New Drawing.Bitmap(Drawing.Image.FromStream(New IO.MemoryStream(DirectCast(VALEUR, Byte()))))
                        End If
                        LIGNE(COLONNES(I)) = VALEUR
                    Next
                    TABLE.Rows.Add(LIGNE)
                    LIGNE.AcceptChanges()
                    NOMBRE += 1
                Loop
                TABLE.EndLoadData()
            End Using
            Return NOMBRE
        End Function

        Private Shared Function TYPE_DE_COLONNE(ByVal LECTEUR As SqliteDataReader, ByVal I As Integer) As Type
            If LECTEUR.GetFieldType(I) IsNot GetType(Byte()) Then Return LECTEUR.GetFieldType(I)
            If LECTEUR.GetDataTypeName(I).ToUpperInvariant() = "IMAGE" Then Return GetType(Drawing.Bitmap)
            Return GetType(Object)
        End Function

        ' A picture goes back to the file as the bytes of its PNG.
        Private Shared Sub IMAGES_EN_OCTETS(ByVal sender As Object, ByVal e As Common.RowUpdatingEventArgs)
            If e.Command Is Nothing Then Exit Sub
            For Each PARAMETRE As Common.DbParameter In e.Command.Parameters
                If TypeOf PARAMETRE.Value Is Drawing.Image Then
                    Using FLUX As New IO.MemoryStream
                        DirectCast(PARAMETRE.Value, Drawing.Image).Save(FLUX, Drawing.Imaging.ImageFormat.Png)
                        PARAMETRE.Value = FLUX.ToArray()
                    End Using
                End If
            Next
        End Sub
    End Class

    ' Jet compares a row's old values by their types; SQLite keeps dates as text, which another
    ' writer may have spelt otherwise. Rows are found again by their key, as every table that the
    ' program updates this way has one.
    Public NotInheritable Class OleDbCommandBuilder
        Implements IDisposable

        Private ReadOnly SQLITE As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            SQLITE = New SqliteCommandBuilder(adapter.SQLITE)
            SQLITE.ConflictOption = ConflictOption.OverwriteChanges
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            SQLITE.Dispose()
        End Sub
    End Class

End Namespace
