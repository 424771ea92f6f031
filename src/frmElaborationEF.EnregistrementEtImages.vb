' Loads and saves two kinds of note records between form controls and the tables
' _007_NOTES_PRINCIP and _007_DECLAR_NOTES. Each record is found by a SELECT keyed on dossier,
' exercise, declaration and an id, run through DTS_SQL_PERSONNALISE, and the result is held in the
' form-level SQL_/DTS_/DTT_/DTR_ fields. Every call overwrites those shared fields, so a method
' always queries first and then either fills the controls from row 0 or writes the controls into a
' row. Writes are handed to MODIFIER_ENREGISTREMENT_A_DATASET or AJOUTER_ENREGISTREMENT_A_DATASET.
' Images are stored as JPEG byte arrays produced by ConvertImage and are read back through
' StreamToImage. Button handlers load picked image files into PictureBoxes and send the company
' fields to IC_MODIFIER_ENREGISTREMENT.
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Drawing
Partial Public Class frmElaborationEF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one principle note from the given controls. _MOD_AJT "MOD" edits row 0 of the query
    ''' result, so a matching row must already exist, because Rows(0) raises on an empty table.
    ''' "AJT" builds a fresh row from the table schema instead. Any other value runs the query and
    ''' saves nothing.
    ''' </summary>
    Private Sub AJOUTER_OU_MODIFIER_NOTE_PRINCIPE(ByVal _MOD_AJT As String, _
                                                  ByVal _PATH As String, _
                                                  ByVal _DOSSIER As String, _
                                                  ByVal _EXERCICE As String, _
                                                  ByVal _DECLARATION As String, _
                                                  ByVal _ID_PRINCIPE As String, _
                                                  ByVal _NOTE_PRIN_NUMEROT As TextBox, _
                                                  ByVal _NOTE_PRIN_TITRE As TextBox, _
                                                  ByVal _NOTE_PRIN_TEXTE As TextBox, _
                                                  ByVal _NOTE_PRIN_NIVEAU As ComboBox, _
                                                  ByVal _NOTE_PRIN_IMG As PictureBox, _
                                                  ByVal _NOTE_PRIN_IMG_LEGEND As TextBox, _
                                                  ByVal _NOTE_PRIN_IMG_SUPPRIMER As CheckBox, _
                                                  ByVal _NOTE_PRIN_SOMMEIL As CheckBox)

        ' Single quotes are doubled so that a value such as L'EST becomes 'L''EST' inside the
        ' literal. When the values carry no LIKE wildcard characters, the four conditions behave
        ' as exact matches.
        Me.SQL_007_NOTES_PRINCIP = " SELECT _007_NOTES_PRINCIP.* FROM _007_NOTES_PRINCIP WHERE NOTE_PRIN_STE LIKE '" & Replace(_DOSSIER, "'", "''") & _
                                                                                    "' AND NOTE_PRIN_EXE LIKE '" & Replace(_EXERCICE, "'", "''") & _
                                                                                    "' AND NOTE_PRIN_DEC LIKE '" & Replace(_DECLARATION, "'", "''") & _
                                                                                    "' AND NOTE_PRIN_ID LIKE '" & Replace(_ID_PRINCIPE, "'", "''") & "'"
        ' Refills the shared dataset fields, replacing whatever an earlier call left in them.
        Me.DTS_007_NOTES_PRINCIP = DTS_SQL_PERSONNALISE(_PATH, Me.SQL_007_NOTES_PRINCIP, TABLE_007_NOTES_PRINCIP)
        Me.DTT_007_NOTES_PRINCIP = Me.DTS_007_NOTES_PRINCIP.Tables(TABLE_007_NOTES_PRINCIP)

        Select Case _MOD_AJT
            Case "MOD"
                ' Mise a jour
                Me.DTR_007_NOTES_PRINCIP = Me.DTT_007_NOTES_PRINCIP.Rows(0)
                ' The key columns are written back with the same values used in the filter, so
                ' both branches set every column in the same order.
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_STE") = _DOSSIER
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_EXE") = _EXERCICE
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_DEC") = _DECLARATION
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_ID") = _ID_PRINCIPE
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_NUMEROT") = _NOTE_PRIN_NUMEROT.Text
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_TITRE") = _NOTE_PRIN_TITRE.Text
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_TEXTE") = _NOTE_PRIN_TEXTE.Text
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_NIVEAU") = _NOTE_PRIN_NIVEAU.Text
                ' An empty PictureBox makes ConvertImage fail on the Nothing image. The catch then
                ' stores Nothing, so saving without a picture clears the stored image.
                Try
                    Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_IMG") = ConvertImage(_NOTE_PRIN_IMG.Image)
                Catch ex As Exception
                    Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_IMG") = Nothing
                End Try
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_IMG_LEGEND") = _NOTE_PRIN_IMG_LEGEND.Text
                ' The checkbox states are stored as Boolean values in these two columns.
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_IMG_SUPPRIMER") = _NOTE_PRIN_IMG_SUPPRIMER.Checked
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_SOMMEIL") = _NOTE_PRIN_SOMMEIL.Checked
                ' Hands the edited row, its dataset and table, the path and the table name to the
                ' shared save helper, which performs the actual update.
                Call MODIFIER_ENREGISTREMENT_A_DATASET(Me.DTR_007_NOTES_PRINCIP, Me.DTS_007_NOTES_PRINCIP, Me.DTT_007_NOTES_PRINCIP, _PATH, TABLE_007_NOTES_PRINCIP)
            Case "AJT"
                ' Ajout
                Me.DTR_007_NOTES_PRINCIP = Me.DTT_007_NOTES_PRINCIP.NewRow()
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_STE") = _DOSSIER
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_EXE") = _EXERCICE
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_DEC") = _DECLARATION
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_ID") = _ID_PRINCIPE
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_NUMEROT") = _NOTE_PRIN_NUMEROT.Text
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_TITRE") = _NOTE_PRIN_TITRE.Text
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_TEXTE") = _NOTE_PRIN_TEXTE.Text
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_NIVEAU") = _NOTE_PRIN_NIVEAU.Text
                Try
                    Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_IMG") = ConvertImage(_NOTE_PRIN_IMG.Image)
                Catch ex As Exception
                    Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_IMG") = Nothing
                End Try
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_IMG_LEGEND") = _NOTE_PRIN_IMG_LEGEND.Text
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_IMG_SUPPRIMER") = _NOTE_PRIN_IMG_SUPPRIMER.Checked
                Me.DTR_007_NOTES_PRINCIP.Item("NOTE_PRIN_SOMMEIL") = _NOTE_PRIN_SOMMEIL.Checked
                Call AJOUTER_ENREGISTREMENT_A_DATASET(Me.DTR_007_NOTES_PRINCIP, Me.DTS_007_NOTES_PRINCIP, Me.DTT_007_NOTES_PRINCIP, _PATH, TABLE_007_NOTES_PRINCIP)
        End Select
    End Sub

    ''' <summary>
    ''' Fills the principle controls from the first matching row. Each column has its own Try, so a
    ''' DBNull or an unconvertible value blanks only its own control. For example, a DBNull
    ''' NOTE_PRIN_TITRE fails the cast to String and leaves the title box at "". NOUVELLE_BASE
    ''' records whether a row was found: False when found, True when not.
    ''' </summary>
    Private Sub METTRE_A_JOUR_CHAMPS_PRINCIPE(ByVal _PATH As String, _
                                              ByVal _DOSSIER As String, _
                                              ByVal _EXERCICE As String, _
                                              ByVal _DECLARATION As String, _
                                              ByVal _ID_PRINCIPE As String, _
                                              ByVal _NOTE_PRIN_NUMEROT As TextBox, _
                                              ByVal _NOTE_PRIN_TITRE As TextBox, _
                                              ByVal _NOTE_PRIN_TEXTE As TextBox, _
                                              ByVal _NOTE_PRIN_NIVEAU As ComboBox, _
                                              ByVal _NOTE_PRIN_IMG As PictureBox, _
                                              ByVal _NOTE_PRIN_IMG_LEGEND As TextBox, _
                                              ByVal _NOTE_PRIN_IMG_SUPPRIMER As CheckBox, _
                                              ByVal _NOTE_PRIN_SOMMEIL As CheckBox)

        Me.SQL_007_NOTES_PRINCIP = " SELECT _007_NOTES_PRINCIP.* FROM _007_NOTES_PRINCIP WHERE NOTE_PRIN_STE LIKE '" & Replace(_DOSSIER, "'", "''") & _
                                                                                    "' AND NOTE_PRIN_EXE LIKE '" & Replace(_EXERCICE, "'", "''") & _
                                                                                    "' AND NOTE_PRIN_DEC LIKE '" & Replace(_DECLARATION, "'", "''") & _
                                                                                    "' AND NOTE_PRIN_ID LIKE '" & Replace(_ID_PRINCIPE, "'", "''") & "'"
        Me.DTS_007_NOTES_PRINCIP = DTS_SQL_PERSONNALISE(_PATH, Me.SQL_007_NOTES_PRINCIP, TABLE_007_NOTES_PRINCIP)
        Me.DTT_007_NOTES_PRINCIP = Me.DTS_007_NOTES_PRINCIP.Tables(TABLE_007_NOTES_PRINCIP)
        ' If several rows match, only the first one is shown.
        If Me.DTT_007_NOTES_PRINCIP.Rows.Count > 0 Then

            Try
                _NOTE_PRIN_NUMEROT.Text = Me.DTT_007_NOTES_PRINCIP.Rows(0).Item("NOTE_PRIN_NUMEROT")
            Catch ex As Exception
                _NOTE_PRIN_NUMEROT.Text = ""
            End Try
            Try
                _NOTE_PRIN_TITRE.Text = Me.DTT_007_NOTES_PRINCIP.Rows(0).Item("NOTE_PRIN_TITRE")
            Catch ex As Exception
                _NOTE_PRIN_TITRE.Text = ""
            End Try
            Try
                _NOTE_PRIN_TEXTE.Text = Me.DTT_007_NOTES_PRINCIP.Rows(0).Item("NOTE_PRIN_TEXTE")
            Catch ex As Exception
                _NOTE_PRIN_TEXTE.Text = ""
            End Try
            Try
                _NOTE_PRIN_NIVEAU.Text = Me.DTT_007_NOTES_PRINCIP.Rows(0).Item("NOTE_PRIN_NIVEAU")
            Catch ex As Exception
                _NOTE_PRIN_NIVEAU.Text = ""
            End Try

            Try
                ' A DBNull image column cannot be converted to Byte(), and bytes that are not an
                ' image make Image.FromStream fail. In both cases the PictureBox is emptied.
                _NOTE_PRIN_IMG.Image = StreamToImage(Me.DTT_007_NOTES_PRINCIP.Rows(0).Item("NOTE_PRIN_IMG"))
            Catch ex As Exception
                _NOTE_PRIN_IMG.Image = Nothing
            End Try

            Try
                _NOTE_PRIN_IMG_LEGEND.Text = Me.DTT_007_NOTES_PRINCIP.Rows(0).Item("NOTE_PRIN_IMG_LEGEND")
            Catch ex As Exception
                _NOTE_PRIN_IMG_LEGEND.Text = ""
            End Try
            Try
                _NOTE_PRIN_IMG_SUPPRIMER.Checked = Me.DTT_007_NOTES_PRINCIP.Rows(0).Item("NOTE_PRIN_IMG_SUPPRIMER")
            Catch ex As Exception
                _NOTE_PRIN_IMG_SUPPRIMER.Checked = False
            End Try

            Try
                _NOTE_PRIN_SOMMEIL.Checked = Me.DTT_007_NOTES_PRINCIP.Rows(0).Item("NOTE_PRIN_SOMMEIL")
            Catch ex As Exception
                _NOTE_PRIN_SOMMEIL.Checked = False
            End Try

            ' Set only after every control has been filled from the found row.
            Me.NOUVELLE_BASE = False

        Else
            ' When no row matches, every control is reset, so values from a previously shown
            ' principle do not carry over.
            _NOTE_PRIN_NUMEROT.Text = ""
            _NOTE_PRIN_TITRE.Text = ""
            _NOTE_PRIN_TEXTE.Text = ""
            _NOTE_PRIN_NIVEAU.Text = ""
            _NOTE_PRIN_IMG.Image = Nothing
            _NOTE_PRIN_IMG_LEGEND.Text = ""
            _NOTE_PRIN_IMG_SUPPRIMER.Checked = False
            _NOTE_PRIN_SOMMEIL.Checked = False

            Me.NOUVELLE_BASE = True

        End If
    End Sub

    ''' <summary>
    ''' Fills the declaration-note controls from the first row matching the four keys, using the
    ''' same per-column Try pattern as the principle loader. Each of the two images has its own
    ''' legend and suppress checkbox. Unlike the principle loader, this method sets no flag.
    ''' </summary>
    Private Sub METTRE_A_JOUR_CHAMPS_NOTES(ByVal _PATH As String, _
                                           ByVal _DOSSIER As String, _
                                           ByVal _EXERCICE As String, _
                                           ByVal _DECLARATION As String, _
                                           ByVal _ID_NOTE As String, _
                                           ByVal _DEC_NOTE_TXT_BEFORE As TextBox, _
                                           ByVal _DEC_NOTE_TXT_AFTER As TextBox, _
                                           ByVal _DEC_NOTE_IMG1_AFTER As PictureBox, _
                                           ByVal _DEC_NOTE_IMG1_LEGEND As TextBox, _
                                           ByVal _DEC_NOTE_IMG1_SUPPRIMER As CheckBox, _
                                           ByVal _DEC_NOTE_IMG2_AFTER As PictureBox, _
                                           ByVal _DEC_NOTE_IMG2_LEGEND As TextBox, _
                                           ByVal _DEC_NOTE_IMG2_SUPPRIMER As CheckBox, _
                                           ByVal _DEC_ID_NOTE_LIBELLE As TextBox)

        Me.SQL_007_DECLAR_NOTES = " SELECT _007_DECLAR_NOTES.* FROM _007_DECLAR_NOTES WHERE DEC_NOTE_STE_ID LIKE '" & Replace(_DOSSIER, "'", "''") & _
                                                                                    "' AND DEC_NOTE_EXERC LIKE '" & Replace(_EXERCICE, "'", "''") & _
                                                                                    "' AND DEC_NOTE_DECL LIKE '" & Replace(_DECLARATION, "'", "''") & _
                                                                                    "' AND DEC_NOTE_NOTE_ID LIKE '" & Replace(_ID_NOTE, "'", "''") & "'"
        Me.DTS_007_DECLAR_NOTES = DTS_SQL_PERSONNALISE(_PATH, Me.SQL_007_DECLAR_NOTES, TABLE_007_DECLAR_NOTES)
        Me.DTT_007_DECLAR_NOTES = Me.DTS_007_DECLAR_NOTES.Tables(TABLE_007_DECLAR_NOTES)
        If Me.DTT_007_DECLAR_NOTES.Rows.Count > 0 Then

            Try
                _DEC_NOTE_TXT_BEFORE.Text = Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_TXT_BEFORE")
            Catch ex As Exception
                _DEC_NOTE_TXT_BEFORE.Text = ""
            End Try
            Try
                _DEC_NOTE_TXT_AFTER.Text = Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_TXT_AFTER")
            Catch ex As Exception
                _DEC_NOTE_TXT_AFTER.Text = ""
            End Try

            Try
                _DEC_NOTE_IMG1_AFTER.Image = StreamToImage(Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_IMG1_AFTER"))
            Catch ex As Exception
                _DEC_NOTE_IMG1_AFTER.Image = Nothing
            End Try
            Try
                _DEC_NOTE_IMG1_LEGEND.Text = Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_IMG1_LEGEND")
            Catch ex As Exception
                _DEC_NOTE_IMG1_LEGEND.Text = ""
            End Try
            Try
                _DEC_NOTE_IMG1_SUPPRIMER.Checked = Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_IMG1_SUPPRIMER")
            Catch ex As Exception
                _DEC_NOTE_IMG1_SUPPRIMER.Checked = False
            End Try

            Try
                _DEC_NOTE_IMG2_AFTER.Image = StreamToImage(Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_IMG2_AFTER"))
            Catch ex As Exception
                _DEC_NOTE_IMG2_AFTER.Image = Nothing
            End Try
            Try
                _DEC_NOTE_IMG2_LEGEND.Text = Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_IMG2_LEGEND")
            Catch ex As Exception
                _DEC_NOTE_IMG2_LEGEND.Text = ""
            End Try
            Try
                _DEC_NOTE_IMG2_SUPPRIMER.Checked = Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_IMG2_SUPPRIMER")
            Catch ex As Exception
                _DEC_NOTE_IMG2_SUPPRIMER.Checked = False
            End Try

            Try
                ' The label does not come from the row. It is looked up through
                ' REMPLIR_LIBELLE_NOTE using the path and the note id, and only when a row was
                ' found.
                _DEC_ID_NOTE_LIBELLE.Text = REMPLIR_LIBELLE_NOTE(_PATH, _ID_NOTE)
            Catch ex As Exception
                _DEC_ID_NOTE_LIBELLE.Text = ""
            End Try

        Else
            ' When no row matches, all nine controls are cleared, including the label.
            _DEC_NOTE_TXT_BEFORE.Text = ""
            _DEC_NOTE_TXT_AFTER.Text = ""
            _DEC_NOTE_IMG1_AFTER.Image = Nothing
            _DEC_NOTE_IMG1_LEGEND.Text = ""
            _DEC_NOTE_IMG1_SUPPRIMER.Checked = False
            _DEC_NOTE_IMG2_AFTER.Image = Nothing
            _DEC_NOTE_IMG2_LEGEND.Text = ""
            _DEC_NOTE_IMG2_SUPPRIMER.Checked = False
            _DEC_ID_NOTE_LIBELLE.Text = ""

        End If
    End Sub


    ''' <summary>
    ''' Saves the declaration-note controls into the matching row only when exactly one row matches.
    ''' Zero or several matches leave the stored data untouched. Afterwards it always clears
    ''' txtiDNote4 and reruns the txtNumDéclar_TextChanged handler.
    ''' </summary>
    Private Sub MODIFIER_UNE_NOTE4(ByVal _PATH As String,
                                   ByVal _DOSSIER As String, _
                                   ByVal _EXERCICE As String, _
                                   ByVal _DECLARATION As String, _
                                   ByVal _ID_NOTE As String, _
                                   ByVal _DEC_NOTE_TXT_BEFORE As TextBox, _
                                   ByVal _DEC_NOTE_TXT_AFTER As TextBox, _
                                   ByVal _DEC_NOTE_IMG1_AFTER As PictureBox, _
                                   ByVal _DEC_NOTE_IMG1_LEGEND As TextBox, _
                                   ByVal _DEC_NOTE_IMG1_SUPPRIMER As CheckBox, _
                                   ByVal _DEC_NOTE_IMG2_AFTER As PictureBox, _
                                   ByVal _DEC_NOTE_IMG2_LEGEND As TextBox, _
                                   ByVal _DEC_NOTE_IMG2_SUPPRIMER As CheckBox, _
                                   ByVal _DEC_ID_NOTE_LIBELLE As TextBox)


        Me.SQL_007_DECLAR_NOTES = " SELECT _007_DECLAR_NOTES.* FROM _007_DECLAR_NOTES WHERE DEC_NOTE_STE_ID LIKE '" & Replace(_DOSSIER, "'", "''") & _
                                                                                    "' AND DEC_NOTE_EXERC LIKE '" & Replace(_EXERCICE, "'", "''") & _
                                                                                    "' AND DEC_NOTE_DECL LIKE '" & Replace(_DECLARATION, "'", "''") & _
                                                                                    "' AND DEC_NOTE_NOTE_ID LIKE '" & Replace(_ID_NOTE, "'", "''") & "'"



        Me.DTS_007_DECLAR_NOTES = DTS_SQL_PERSONNALISE(_PATH, Me.SQL_007_DECLAR_NOTES, TABLE_007_DECLAR_NOTES)
        Me.DTT_007_DECLAR_NOTES = Me.DTS_007_DECLAR_NOTES.Tables(TABLE_007_DECLAR_NOTES)
        ' Any assignment that fails is skipped silently, so that column keeps the value loaded by
        ' the query. For example, an empty picIMG box makes ConvertImage throw, and the previously
        ' stored image stays, whereas the principle writer stores Nothing in that case.
        If Me.DTT_007_DECLAR_NOTES.Rows.Count = 1 Then
            Try
                Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_TXT_BEFORE") = _DEC_NOTE_TXT_BEFORE.Text
            Catch ex As Exception

            End Try
            Try
                Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_TXT_AFTER") = _DEC_NOTE_TXT_AFTER.Text
            Catch ex As Exception

            End Try

            Try
                Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_IMG1_AFTER") = ConvertImage(_DEC_NOTE_IMG1_AFTER.Image)
            Catch ex As Exception

            End Try
            Try
                Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_IMG1_LEGEND") = _DEC_NOTE_IMG1_LEGEND.Text
            Catch ex As Exception

            End Try
            Try
                Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_IMG1_SUPPRIMER") = _DEC_NOTE_IMG1_SUPPRIMER.Checked
            Catch ex As Exception

            End Try

            Try
                Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_IMG2_AFTER") = ConvertImage(_DEC_NOTE_IMG2_AFTER.Image)
            Catch ex As Exception

            End Try
            Try
                Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_IMG2_LEGEND") = _DEC_NOTE_IMG2_LEGEND.Text
            Catch ex As Exception

            End Try
            Try
                Me.DTT_007_DECLAR_NOTES.Rows(0).Item("DEC_NOTE_IMG2_SUPPRIMER") = _DEC_NOTE_IMG2_SUPPRIMER.Checked
            Catch ex As Exception

            End Try

            ' The row argument is the DTR_007_DECLAR_NOTES field as last assigned elsewhere. The
            ' edits made above are in Rows(0) of DTT_007_DECLAR_NOTES, which is passed alongside
            ' it.
            Call MODIFIER_ENREGISTREMENT_A_DATASET(Me.DTR_007_DECLAR_NOTES, Me.DTS_007_DECLAR_NOTES, Me.DTT_007_DECLAR_NOTES, _PATH, TABLE_007_DECLAR_NOTES)
        End If
        ' Runs whether or not a row was saved, clearing the note id box.
        txtiDNote4.Text = ""
        ' Calls the TextChanged handler directly with Nothing for sender and e, so that handler
        ' must not rely on either argument.
        txtNumDéclar_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Always re-encodes as JPEG, whatever the source format was, so transparency is lost and
    ''' pixels may change on each save. A Nothing image makes Save throw, and every caller catches
    ''' that.
    ''' </summary>
    Function ConvertImage(ByVal myImage As Image) As Byte()
        Dim MS As New MemoryStream
        myImage.Save(MS, Imaging.ImageFormat.Jpeg)
        ' VB array bounds are inclusive, so a 5000-byte stream gives Bytes(4999), which holds
        ' exactly 5000 elements.
        Dim Bytes(CInt(MS.Length - 1)) As Byte
        ' Save leaves the stream position at the end, so it must be rewound or Read would copy
        ' nothing.
        MS.Position = 0
        MS.Read(Bytes, 0, CInt(MS.Length))
        Return Bytes
    End Function

    ''' <summary>
    ''' Shared, so it uses no form state. The MemoryStream is not closed because an image made by
    ''' Image.FromStream needs its stream to stay open for as long as the image is used. Invalid
    ''' image bytes throw, and callers turn that into an empty PictureBox.
    ''' </summary>
    Shared Function StreamToImage(buff() As Byte) As Image
        Dim MS As New IO.MemoryStream(buff)
        Return Image.FromStream(MS)
    End Function

    Private Sub btnIMG1_Click(sender As Object, e As EventArgs) Handles btnIMG1.Click
        ' FileName is cleared first so that a cancelled dialog leaves it empty and the picture
        ' unchanged. The dialog result itself is not checked.
        OpenFileDialog1.FileName = Nothing
        OpenFileDialog1.ShowDialog()
        ' In VB an empty string compares equal to Nothing, so both a cancel and an empty name skip
        ' the assignment.
        If OpenFileDialog1.FileName <> Nothing Then
            ' Setting ImageLocation makes the PictureBox load the picked file. Its Image is what
            ' ConvertImage reads later in btnModifier_Click.
            picIMG1.ImageLocation = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Same picker as the two button handlers, but it targets whichever PictureBox is passed in.
    ''' </summary>
    Private Sub JOINDRE_IMAGE(ByVal _PICTURE_BOX As PictureBox)
        OpenFileDialog1.FileName = Nothing
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> Nothing Then
            _PICTURE_BOX.ImageLocation = OpenFileDialog1.FileName
        End If
    End Sub


    ''' <summary>
    ''' Same steps as btnIMG1_Click, applied to picIMG2.
    ''' </summary>
    Private Sub btnIMG2_Click(sender As Object, e As EventArgs) Handles btnIMG2.Click
        OpenFileDialog1.FileName = Nothing
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> Nothing Then
            picIMG2.ImageLocation = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Collects the company fields from the form and saves them through IC_MODIFIER_ENREGISTREMENT.
    ''' Each image becomes a JPEG byte array, or Nothing when its PictureBox is empty.
    ''' </summary>
    Private Sub btnModifier_Click(sender As Object, e As EventArgs) Handles btnModifier.Click
        Dim _IC_STE_IMG1_IMG As Object
        Dim _IC_STE_IMG2_IMG As Object
        Try
            _IC_STE_IMG1_IMG = ConvertImage(picIMG1.Image)
        Catch ex As Exception
            _IC_STE_IMG1_IMG = Nothing
        End Try
        Try
            _IC_STE_IMG2_IMG = ConvertImage(picIMG2.Image)
        Catch ex As Exception
            _IC_STE_IMG2_IMG = Nothing
        End Try

        Dim _CAPITAL As Double = 0
        ' The text is converted implicitly using the current culture, so "12,5" under a French
        ' culture gives 12.5. Text that cannot be converted, such as "abc" or "", falls back to 0.
        Try
            _CAPITAL = txtCapital.Text
        Catch ex As Exception
            _CAPITAL = 0
        End Try
        ' The database path and dossier code come from application settings. The remaining
        ' arguments are passed positionally, so their order must match
        ' IC_MODIFIER_ENREGISTREMENT's parameters. The two date fields are sent as raw text.
        Call IC_MODIFIER_ENREGISTREMENT(My.Settings.lblPathMDB, _
                 My.Settings.lblCodeDossier, _
                  _CAPITAL, _
                   txtRégime.Text, _
                    txtEffectif.Text, _
                     txtCrééLe.Text, _
                      txtActivitéLe.Text, _
                       txtDescriptionMemo.Text, _
                        txtReferentielMemo.Text, _
                         txtBasesMemo.Text, _
                          _IC_STE_IMG1_IMG, _
                           txtIMG1légende.Text, _
                            chkIMG1Ignorer.Checked, _
                             _IC_STE_IMG2_IMG, _
                              txtIMG2légende.Text, _
                               chkIMG2Ignorer.Checked)

    End Sub

End Class
