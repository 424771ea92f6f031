''' <summary>
''' Help window that shows a tutorial video next to written instructions for one screen of the
''' program. The caller sets THEME, and the Load handler uses it to pick the matching video address
''' and text. THEME must therefore be assigned before the form is shown. The window is made a child
''' of frmPrincipal both when it is built and when it loads.
''' </summary>
Public Class frmVideoHelp

    ''' <summary>
    ''' Read only by the Load handler. A value that matches none of the cases, Nothing included,
    ''' gives the licence activation help.
    ''' </summary>
    Public THEME As String
    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmVideoHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Any failure here, including one from CenterToParent, is only reported in a message
            ' box. The help content below still loads.
            Me.MdiParent = frmPrincipal
            CenterToParent()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Labels are compared exactly as written, so a caller passing different spacing or wording
        ' gets the Case Else topic.
        Select Case THEME
            Case "A PROPOS"
                Try
                    ' The movie is set before the text. If setting it throws, the instructions
                    ' stay empty and only the error message appears.
                    AxShockwaveFlash1.Movie = "https://www.youtube.com/v/MyCTq3g9JXU"
                    ' vbCrLf puts each instruction on its own line in the comment box.
                    txtCommentaire.Text = "- Il faut remplir tous les champs .. " & vbCrLf & "- La structure du matricule fiscal sera vérifiée." & vbCrLf & "- Inutile de créer un même dossier plusieurs fois. Il suffit de l'Ouvrir à chaque fois que vous en avez besoin." & vbCrLf & "- Lors de la première ouverture de ce dossier n'oubliez pas d'ajouter le premier exercice."
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Case "IMPORTER"
                Try
                    AxShockwaveFlash1.Movie = "https://www.youtube.com/v/hFvhVqjeYoo"
                    txtCommentaire.Text = "- Avant tout, choisissez une déclaration en cliquant sur les Jumelles," & vbCrLf & "- Ouvrez le fichier Excel contenant votre liasse," & vbCrLf & "- Vous pouvez télécharger le modèle à remplir si vous n'en avez pas encore," & vbCrLf & "- Copiez la plage de cellules à partir de Excel, Collez sur le formulaire d'import, Auditez les données et corrigez les erreurs, Importez."
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Case "EXERCICE"
                Try
                    AxShockwaveFlash1.Movie = "https://www.youtube.com/v/PFbvFyyDDhw"
                    txtCommentaire.Text = "- Spécifiez l'exercice 2015, 2016, 2017, ..." & vbCrLf & "- Définissez les bornes de l'exercice, ou laissez-les aux bornes par défaut 31/12 et 01/01" & vbCrLf & "- Pour modifier un exercice déjà créé, double-cliquez sur sa ligne, modifiez puis Validez."
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Case "DECLARE"
                Try
                    AxShockwaveFlash1.Movie = "https://www.youtube.com/v/cz2F0XNL9Pk"
                    txtCommentaire.Text = "- Un code automatique sera assigné à la nouvelle déclaration," & vbCrLf & "- Spécifiez le type de l'acte : Spontanné / Rectificatif / Régularisation" & vbCrLf & "- Spécifiez la nature de l'acte : Définitif / Provisoire" & vbCrLf & "- Ajoutez la déclaration." & vbCrLf & "- Pour modifier une ancienne déclaration déjà créée, double-cliquez sur sa ligne, faites les modifs voulues, puis Validez."
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            ' This default topic covers licence activation. It is also the fallback for any
            ' unexpected THEME value.
            Case Else
                Try
                    AxShockwaveFlash1.Movie = "https://www.youtube.com/v/JV1bixsUt6I"
                    txtCommentaire.Text = "- Envoyez votre numéro de licence par email à Quanelor Consult." & vbCrLf & "- A la réception de votre code d'accès, sélectionnez la licence voulue," & vbCrLf & "- Puis saisissez votre code dans les cinq cases," & vbCrLf & "- Validez, Mabrouk."
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
        End Select

    End Sub
End Class
