Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' Ce que partagent les tests : une base faite du schéma livré, les réglages et les formulaires
''' par défaut du programme, et les boîtes de message auxquelles on répond.
''' </summary>
Module OUTILS

    Public ReadOnly Property REGLAGES As BrileVan.My.MySettings
        Get
            Return BrileVan.My.MySettings.Default
        End Get
    End Property

    Public ReadOnly Property FORMULAIRES As BrileVan.My.MyProject.MyForms
        Get
            Return BrileVan.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Une base neuve, faite du schéma livré avec le programme dans un dossier temporaire ; le
    ''' programme la prend pour sa base.
    ''' </summary>
    Public Function BDD_DE_TEST() As String
        Dim DOSSIER As String = IO.Path.Combine(IO.Path.GetTempPath(), "bdd-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(DOSSIER)
        Dim CHEMIN As String = IO.Path.Combine(DOSSIER, "ALF 2017 - Balance.alb")
        Using CNX As New SqliteConnection("Data Source=" & CHEMIN)
            CNX.Open()
            Using CMD As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BDD.sql")), CNX)
                CMD.ExecuteNonQuery()
            End Using
        End Using
        REGLAGES.lblPathMDB = CHEMIN
        Return CHEMIN
    End Function

    ''' <summary>
    ''' Une valeur lue directement dans la base, hors du programme.
    ''' </summary>
    Public Function LIRE_BDD(ByVal CHEMIN As String, ByVal REQUETE As String) As Object
        Using CNX As New SqliteConnection("Data Source=" & CHEMIN)
            CNX.Open()
            Using CMD As New SqliteCommand(REQUETE, CNX)
                Return CMD.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Lance ACTION ; chaque boîte de message qu'elle ouvre est fermée par son bouton REPONSE
    ''' (le premier bouton sinon), et son texte est rendu dans l'ordre.
    ''' </summary>
    Public Function REPONDRE_AUX_MESSAGES(ByVal ACTION As Action, Optional ByVal REPONSE As String = "OK") As List(Of String)
        Dim TEXTES As New List(Of String)
        Dim MINUTERIE As New Timer With {.Interval = 50}
        AddHandler MINUTERIE.Tick, Sub()
                                       For Each F As Form In Application.OpenForms
                                           If F.GetType.Name = "MessageBoxForm" AndAlso F.Visible Then
                                               TEXTES.Add(CStr(F.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F)))
                                               Dim BOUTONS = F.Controls.OfType(Of Button)().ToList
                                               Dim BOUTON = BOUTONS.FirstOrDefault(Function(B) B.Text = REPONSE)
                                               If BOUTON Is Nothing Then BOUTON = BOUTONS.First
                                               BOUTON.PerformClick()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
        MINUTERIE.Start()
        Try
            ACTION()
        Finally
            MINUTERIE.Stop()
            MINUTERIE.Dispose()
        End Try
        Return TEXTES
    End Function

    ''' <summary>
    ''' Laisse passer les évènements en attente, comme la boucle de l'application.
    ''' </summary>
    Public Sub PATIENTER(Optional ByVal MILLISECONDES As Integer = 100)
        Dim FIN As Date = Now.AddMilliseconds(MILLISECONDES)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < FIN
    End Sub

    ''' <summary>
    ''' Ferme toutes les fenêtres du programme, la principale comprise (sa fermeture normale passe
    ''' par la sauvegarde), pour que le test suivant parte de formulaires neufs.
    ''' </summary>
    Public Sub TOUT_FERMER()
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList
            F.Dispose()
        Next
        PATIENTER()
    End Sub

End Module
