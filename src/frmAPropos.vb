''' <summary>
''' La fiche d'un dossier (_001_SOCIETES) : FORM_CREA_MODIF "CREA" en crée un, "MODIF" modifie
''' celle du dossier ouvert. Le code dossier, clef de la table, ne change plus une fois créé.
''' </summary>
Public Class frmAPropos
    Public FORM_CREA_MODIF As String
    Private Const TABLE_SOCIETES = "_001_SOCIETES"

    ''' <summary>
    ''' Fille de la fenêtre principale dès sa création (sous Mono, un MdiParent donné au chargement
    ''' laisse une fenêtre de premier niveau orpheline).
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmAPropos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DTT_SOCIETE As DataTable = Nothing
        Dim DTR_SOCIETE As DataRow

        ' CenterToParent ne place pas une fenêtre fille sous Mono : elle est centrée ici dans la zone
        ' de travail de la fenêtre principale.
        Me.Location = New Point(Math.Max(0, (Me.Parent.ClientSize.Width - Me.Width) \ 2), Math.Max(0, (Me.Parent.ClientSize.Height - Me.Height) \ 2))
        Me.AcceptButton = Me.btnValider
        Me.CancelButton = Me.btnAnnuler

        If FORM_CREA_MODIF = "MODIF" Then
            DTT_SOCIETE = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE_SOCIETES, "STE_ID", "=", My.Settings.lblCodeDossier).Tables(TABLE_SOCIETES)
            ' Sans dossier ouvert, la fiche ne peut qu'en créer un.
            If DTT_SOCIETE.Rows.Count = 0 Then FORM_CREA_MODIF = "CREA"
        End If

        Select Case FORM_CREA_MODIF
            Case "MODIF"
                DTR_SOCIETE = DTT_SOCIETE.Rows(0)
                Me.txtCode.Text = DTR_SOCIETE("STE_ID")
                Me.txtCode.ReadOnly = True
                ' & "" lit un champ vide (Null) comme un texte vide.
                Me.txtRaison.Text = DTR_SOCIETE("STE_RAISON") & ""
                Me.txtActivité.Text = DTR_SOCIETE("STE_ACTIVITE") & ""
                Me.txtVille.Text = DTR_SOCIETE("STE_AD_VILLE") & ""
                Me.txtRue.Text = DTR_SOCIETE("STE_AD_RUE") & ""
                Me.txtNuméro.Text = DTR_SOCIETE("STE_AD_NUM") & ""
                Me.txtCodePostal.Text = DTR_SOCIETE("STE_AD_CP") & ""
                Me.txtMatricule.Text = DTR_SOCIETE("STE_MAT_MATRICULE") & ""
                Me.txtClef.Text = DTR_SOCIETE("STE_MAT_CLEF") & ""
                Me.cmbTVA.Text = DTR_SOCIETE("STE_MAT_TVA") & ""
                Me.cmbCatégorie.Text = DTR_SOCIETE("STE_MAT_CATEG") & ""
                Me.txtEtablissement.Text = DTR_SOCIETE("STE_MAT_ETAB") & ""
                If Not IsDBNull(DTR_SOCIETE("STE_LOGO")) Then Me.picLogo.Image = CType(DTR_SOCIETE("STE_LOGO"), Image)
                Me.cmbDécimaux.Text = DTR_SOCIETE("STE_DECIMAUX") & ""
                Me.chkMasquerN_1.Checked = DTR_SOCIETE("STE_NOTE_N_1_MASQUEE")
                Me.chkMasquerEcart.Checked = DTR_SOCIETE("STE_NOTE_ECART_MASQUE")
                Me.cmbTypeEtats.Text = DTR_SOCIETE("STE_TYPE_ETATS") & ""
                Me.Text = "A propos du dossier " & Me.txtCode.Text
            Case Else
                Me.cmbDécimaux.Text = "3"
                Me.cmbTypeEtats.Text = "Définitifs"
                Me.Text = "Nouveau dossier"
        End Select

        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnValider)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        Dim DTS_SOCIETE As DataSet
        Dim DTT_SOCIETE As DataTable
        Dim DTR_SOCIETE As DataRow

        ' Tous les champs sont à remplir ; seul le logo est facultatif.
        For Each CHAMP As Control In Me.TableLayoutPanel1.Controls
            If (TypeOf CHAMP Is TextBox Or TypeOf CHAMP Is ComboBox) AndAlso CHAMP.Text.Trim = "" Then
                MsgBox("Il faut remplir tous les champs.", vbExclamation, My.Application.Info.AssemblyName.ToString)
                CHAMP.Focus()
                Exit Sub
            End If
        Next
        ' Le matricule fiscal : 7 chiffres au plus, une lettre clef, le code TVA, la catégorie
        ' (listes fermées), puis 3 chiffres au plus pour l'établissement secondaire.
        If Not (Len(Me.txtMatricule.Text) <= 7 AndAlso Strings.Right("0000000" & Me.txtMatricule.Text, 7) Like "#######" _
                AndAlso Me.txtClef.Text Like "[A-Z]" _
                AndAlso Len(Me.txtEtablissement.Text) <= 3 AndAlso Strings.Right("000" & Me.txtEtablissement.Text, 3) Like "###") Then
            MsgBox("Le matricule fiscal n'a pas la structure attendue : 7 chiffres, une lettre clef, le code TVA, la catégorie et 3 chiffres pour l'établissement.", vbExclamation, My.Application.Info.AssemblyName.ToString)
            Exit Sub
        End If

        DTS_SOCIETE = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE_SOCIETES, "STE_ID", "=", Me.txtCode.Text)
        DTT_SOCIETE = DTS_SOCIETE.Tables(TABLE_SOCIETES)
        Select Case FORM_CREA_MODIF
            Case "MODIF"
                DTR_SOCIETE = DTT_SOCIETE.Rows(0)
                REMPLIR_LIGNE_SOCIETE(DTR_SOCIETE)
                ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(DTR_SOCIETE, DTS_SOCIETE, DTT_SOCIETE, My.Settings.lblPathMDB, TABLE_SOCIETES)
            Case Else
                If DTT_SOCIETE.Rows.Count > 0 Then
                    MsgBox("Le code dossier " & Me.txtCode.Text & " existe déjà.", vbExclamation, My.Application.Info.AssemblyName.ToString)
                    Exit Sub
                End If
                DTR_SOCIETE = DTT_SOCIETE.NewRow
                DTR_SOCIETE("STE_ID") = Me.txtCode.Text
                REMPLIR_LIGNE_SOCIETE(DTR_SOCIETE)
                ConnexionBDD.AJOUTER_ENREGISTREMENT_A_DATASET(DTR_SOCIETE, DTS_SOCIETE, DTT_SOCIETE, My.Settings.lblPathMDB, TABLE_SOCIETES)
                MsgBox("Dossier créé avec succès. Ouvrez-le (Fichier => Ouvrir) et ajoutez son premier exercice.", vbInformation, My.Application.Info.AssemblyName.ToString)
        End Select
        Me.Close()
    End Sub

    ''' <summary>
    ''' Porte les champs de la fiche dans la ligne du dossier, la clef STE_ID exceptée.
    ''' </summary>
    Private Sub REMPLIR_LIGNE_SOCIETE(ByVal DTR_SOCIETE As DataRow)
        DTR_SOCIETE("STE_RAISON") = Me.txtRaison.Text
        DTR_SOCIETE("STE_ACTIVITE") = Me.txtActivité.Text
        DTR_SOCIETE("STE_AD_VILLE") = Me.txtVille.Text
        DTR_SOCIETE("STE_AD_RUE") = Me.txtRue.Text
        DTR_SOCIETE("STE_AD_NUM") = Me.txtNuméro.Text
        DTR_SOCIETE("STE_AD_CP") = Me.txtCodePostal.Text
        DTR_SOCIETE("STE_MAT_MATRICULE") = Me.txtMatricule.Text
        DTR_SOCIETE("STE_MAT_CLEF") = Me.txtClef.Text
        DTR_SOCIETE("STE_MAT_TVA") = Me.cmbTVA.Text
        DTR_SOCIETE("STE_MAT_CATEG") = Me.cmbCatégorie.Text
        DTR_SOCIETE("STE_MAT_ETAB") = Me.txtEtablissement.Text
        ' Le logo est une colonne image du choix des dossiers.
        If Me.picLogo.Image Is Nothing Then
            DTR_SOCIETE("STE_LOGO") = DBNull.Value
        Else
            DTR_SOCIETE("STE_LOGO") = New Bitmap(Me.picLogo.Image)
        End If
        DTR_SOCIETE("STE_DECIMAUX") = Me.cmbDécimaux.Text
        DTR_SOCIETE("STE_NOTE_N_1_MASQUEE") = Me.chkMasquerN_1.Checked
        DTR_SOCIETE("STE_NOTE_ECART_MASQUE") = Me.chkMasquerEcart.Checked
        DTR_SOCIETE("STE_TYPE_ETATS") = Me.cmbTypeEtats.Text
    End Sub

    Private Sub picLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picLogo.Click
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.picLogo.Image = Image.FromFile(Me.OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmVideoHelp.THEME = "A PROPOS"
        frmVideoHelp.Show()
    End Sub

End Class
