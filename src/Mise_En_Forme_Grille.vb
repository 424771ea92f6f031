Module Mise_En_forme_Grille
    ''' <summary>
    ''' Gives every grid the same look: white and Cornsilk alternating rows, centred headers, and
    ''' one whole row selected at a time.
    ''' </summary>
    Public Sub MISE_EN_FORME_GRILLEE(ByVal GRILLE As DataGridView)
        With GRILLE
            With .RowsDefaultCellStyle
                .BackColor = Color.White
            End With
            With .AlternatingRowsDefaultCellStyle
                .BackColor = Color.Cornsilk
            End With
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AllowUserToOrderColumns = False
        End With


        With GRILLE
            .RowHeadersVisible = False
            ' Rows can be resized by the user, but not added, deleted or edited, since the grid is
            ' read-only.
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = True
            .ReadOnly = True
        End With
        With GRILLE
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        ' Nom Colonnes:
        Try
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' ALIGNEMENT_HOR takes 1 left, 2 centre, 3 right; any other number leaves the column's
    ''' alignment as it was. TRIABLE False stops sorting on header click.
    ''' </summary>
    Public Sub GESTION_COLONNES(ByVal COLONNE As DataGridViewColumn, ByVal AFFICHER As Boolean, ByVal EN_TETE As String, _
                                ByVal LARGEUR As Integer, ByVal TRIABLE As Boolean, Optional ByVal ALIGNEMENT_HOR As Integer = 0)

        With COLONNE
            .HeaderText = EN_TETE
            .Visible = AFFICHER
            .Width = LARGEUR
            If TRIABLE = True Then
                .SortMode = DataGridViewColumnSortMode.Automatic
            Else
                .SortMode = DataGridViewColumnSortMode.NotSortable
            End If

            Select Case ALIGNEMENT_HOR
                Case 1
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Case 2
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case 3
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select

        End With

    End Sub

    ''' <summary>
    ''' Styles one row by its level: cells 4 to 9 get the colour, only cells 4 and 5 get the font.
    ''' The row needs at least ten cells, and a level outside "0" to "8" leaves it unchanged.
    ''' </summary>
    Public Sub MISE_EN_FORME_LIGNE_SELON_Niveau(ByRef GRILLE As DataGridView, ByRef nbLIGNE As Integer, ByRef NIVEAU As String)
        Select Case NIVEAU
            ' Font size falls one pixel per level, from 15 at levels 1 and 2 down to 9 at level 8;
            ' level 0 is grouped with 3.
            Case "2", "1"

                For i As Integer = 4 To 9 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.ForeColor = Color.Red
                Next

                For i As Integer = 4 To 5 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.Font = New Font(GRILLE.Font.FontFamily, 15.0!, Drawing.FontStyle.Bold, GraphicsUnit.Pixel)
                Next

            Case "3", "0"

                For i As Integer = 4 To 9 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.ForeColor = Color.Blue
                Next

                For i As Integer = 4 To 5 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.Font = New Font(GRILLE.Font.FontFamily, 14.0!, FontStyle.Italic, GraphicsUnit.Pixel)
                Next


            Case "4"

                For i As Integer = 4 To 9 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.ForeColor = Color.Green
                Next

                For i As Integer = 4 To 5 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.Font = New Font(GRILLE.Font.FontFamily, 13.0!, FontStyle.Regular, GraphicsUnit.Pixel)
                Next

            ' Levels 5 and 6 share black text and differ only in font size.
            Case "5"

                For i As Integer = 4 To 9 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.ForeColor = Color.Black
                Next

                For i As Integer = 4 To 5 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.Font = New Font(GRILLE.Font.FontFamily, 12.0!, FontStyle.Italic, GraphicsUnit.Pixel)
                Next

            Case "6"

                For i As Integer = 4 To 9 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.ForeColor = Color.Black
                Next

                For i As Integer = 4 To 5 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.Font = New Font(GRILLE.Font.FontFamily, 11.0!, FontStyle.Italic, GraphicsUnit.Pixel)
                Next

            ' Level 7 reuses the blue of levels 0 and 3, with a regular font instead of italic.
            Case "7"

                For i As Integer = 4 To 9 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.ForeColor = Color.Blue
                Next

                For i As Integer = 4 To 5 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.Font = New Font(GRILLE.Font.FontFamily, 10.0!, FontStyle.Regular, GraphicsUnit.Pixel)
                Next

            Case "8"

                For i As Integer = 4 To 9 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.ForeColor = Color.BlueViolet
                Next

                For i As Integer = 4 To 5 ' ICi: La mise en forme commence dés la colonne 4 => matricule...
                    GRILLE.Rows(nbLIGNE).Cells(i).Style.Font = New Font(GRILLE.Font.FontFamily, 9.0!, FontStyle.Italic, GraphicsUnit.Pixel)
                Next

        End Select
    End Sub
End Module

' Alignement des colonnes passé à GESTION_COLONNES : texte à gauche, nombres à droite.
Public Enum MODE_DE_MISE_EN_FORME
    TEXTE = 1
    NOMBRE = 3
End Enum
