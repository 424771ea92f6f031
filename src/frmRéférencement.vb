''' <summary>
''' Shows this machine's licence number and checks a 25-character activation code, typed into five
''' five-character boxes, against a code derived from that number for the chosen licence tier. Load
''' offers only the tiers above the one recorded in My.Settings, shows the number built from the
''' drive identifier, and styles the buttons. The TextChanged handlers keep Valider disabled until
''' every box is full and move the focus forward, and the paste menu can split one 25-character code
''' across the five boxes. On Valider, the branch for the chosen tier recomputes the expected
''' blocks. On a match it writes the drive value, the tier and the CRYPTAGE.MD55 form of the code to
''' the current user's registry, updates My.Settings and the main window's label, then closes.
''' </summary>
Public Class frmRéférencement

    ''' <summary>
    ''' Expected five-character blocks of the activation code, filled by btnValider_Click for the
    ''' selected tier and compared box by box with txtCode1 to txtCode5. In VB.NET the trailing As
    ''' String applies to every name in the list.
    ''' </summary>
    Dim CODE_PROV1, CODE_PROV2, CODE_PROV3, CODE_PROV4, CODE_PROV5 As String
    Dim CODE_DEF1, CODE_DEF2, CODE_DEF3, CODE_DEF4, CODE_DEF5 As String
    Dim TYPE As String
    ''' <summary>
    ''' Absolute value of the drive identifier, recomputed at each validation. Its ToString is the
    ''' DrvSer value stored in the registry on success.
    ''' </summary>
    Dim CODE As Double

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmRéférencement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmPrincipal
        Me.CancelButton = btnAnnuler
        Me.AcceptButton = btnValider
        btnValider.Enabled = False
        Dim VAL_SERIE As Double

        ' Only tiers above the current one are offered. "PR" offers all three Gold tiers, "PME"
        ' offers GROUP and PRO, "GROUP" offers PRO, and "PRO" adds nothing. Settings hold the
        ' CRYPTAGE.MD55 form of the tier, so each Case compares against the same transformation.
        Select Case My.Settings.lblEMPType
            Case CRYPTAGE.MD55("PR")
                cmbTypeRéférencement.Items.Add("PME Gold")
                cmbTypeRéférencement.Items.Add("GROUP Gold")
                cmbTypeRéférencement.Items.Add("PRO Gold")
            Case CRYPTAGE.MD55("PME")
                cmbTypeRéférencement.Items.Add("GROUP Gold")
                cmbTypeRéférencement.Items.Add("PRO Gold")
            Case CRYPTAGE.MD55("GROUP")
                cmbTypeRéférencement.Items.Add("PRO Gold")
            Case CRYPTAGE.MD55("PRO")
        End Select

        ' The ETATS FINANCIERS licence is stored in a separate setting from the tier. It is
        ' offered whenever that setting differs from the MD55 form of "DF", including when it is
        ' empty or unset.
        Select Case My.Settings.lblSUSType
            Case Is <> CRYPTAGE.MD55("DF")
                cmbTypeRéférencement.Items.Add("ETATS FINANCIERS")
            Case CRYPTAGE.MD55("DF")
        End Select

        ' The first three characters of the executable's path are taken as the drive root, for
        ' example "C:\" when the program runs from C:\Programs\app.exe. The licence number
        ' therefore depends on the drive the program is launched from.
        Dim VAL_ASC_LETTRE As String = Strings.Left(Environment.GetCommandLineArgs(0), 3)
        ' Abs keeps the number non-negative, so an identifier of -123456 shows as LF123456.
        ' btnValider_Click repeats this same computation, so the code the user enters must be
        ' derived from exactly this value.
        VAL_SERIE = Math.Abs(NumSerieDisqueDur.RecupIdHdd(VAL_ASC_LETTRE))

        lblApplication.Text = My.Application.Info.AssemblyName.ToString
        lblApplication.ForeColor = Color.Brown

        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblVersion.ForeColor = Color.Blue

        lblNuméroLicence.Text = "LF" & CStr(VAL_SERIE)
        lblNuméroLicence.ForeColor = Color.DarkGreen

        ' Only direct children of the form are visited, so a button placed inside a panel or group
        ' box is not styled here.
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Button Then
                MiseenFormeBouton.MSF_BUTT_DEFAULT(CType(ctl, Button))
            End If
        Next

        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The five TextChanged handlers share one rule. Valider is enabled only when every box holds
    ''' exactly MaxLength characters, and a full box passes the focus to the next one, with the
    ''' fifth passing it to Valider. The whole check runs again on every edit, so clearing any box
    ''' disables the button at once.
    ''' </summary>
    Private Sub txtCode1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode1.TextChanged
        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnValider.Enabled = True
        Else
            btnValider.Enabled = False
        End If
        If Len(txtCode1.Text) = txtCode1.MaxLength Then txtCode2.Focus()
    End Sub

    Private Sub txtCode2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode2.TextChanged
        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnValider.Enabled = True
        Else
            btnValider.Enabled = False
        End If
        If Len(txtCode2.Text) = txtCode2.MaxLength Then txtCode3.Focus()
    End Sub

    Private Sub txtCode3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode3.TextChanged
        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnValider.Enabled = True
        Else
            btnValider.Enabled = False
        End If
        If Len(txtCode3.Text) = txtCode3.MaxLength Then txtCode4.Focus()
    End Sub

    Private Sub txtCode4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode4.TextChanged
        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnValider.Enabled = True
        Else
            btnValider.Enabled = False
        End If
        If Len(txtCode4.Text) = txtCode4.MaxLength Then txtCode5.Focus()
    End Sub

    Private Sub txtCode5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode5.TextChanged
        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnValider.Enabled = True
        Else
            btnValider.Enabled = False
        End If
        ' Moving the focus to Valider lets Enter submit through AcceptButton straight after the
        ' last block is typed.
        If Len(txtCode5.Text) = txtCode5.MaxLength Then btnValider.Focus()
    End Sub

    ''' <summary>
    ''' The If blocks are independent and compared against fixed combo texts, so at most one runs.
    ''' If the combo text matches no tier, nothing happens. Each branch follows the same pipeline:
    ''' drive value, five modular factors, their product, six conversions with offsets, a constant
    ''' prefix trimmed to 25 characters, then five extracted blocks.
    ''' </summary>
    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        Dim A, B, C, O, X As Double
        Dim CODE_PROV As Double
        Dim I As Integer
        Dim VAL_CODEACCESS As String
        ' The drive root is recomputed the same way as in Load, so CODE matches the number shown
        ' as the licence.
        Dim VAL_ASC_LETTRE As String = Strings.Left(Environment.GetCommandLineArgs(0), 3)

        If cmbTypeRéférencement.Text = "PME Gold" Then
            CODE = Math.Abs(NumSerieDisqueDur.RecupIdHdd(VAL_ASC_LETTRE))

            ' Each factor is (13 × CODE) Mod m + 11, giving A in 11..71, B in 11..41, C and X in
            ' 11..39, and O in 11..89. For example, CODE = 10 gives 130, so A = 8 + 11 = 19, B = 6
            ' + 11 = 17, C = X = 14 + 11 = 25, and O = 51 + 11 = 62.
            A = (13 * CODE) Mod (81 - 20) + 11                   'Génération Automatique du Code de Départ
            B = (13 * CODE) Mod (41 - 10) + 11
            C = (13 * CODE) Mod (39 - 10) + 11
            O = (13 * CODE) Mod (89 - 10) + 11
            X = (13 * CODE) Mod (39 - 10) + 11

            ' With the factors from the example above, the product is 19 × 17 × 25 × 62 × 25 =
            ' 12,516,250. At most it is about 71 × 41 × 39 × 89 × 39, which stays well inside the
            ' range of a Long for the CLng calls below.
            CODE_PROV = A * B * C * O * X

            VAL_CODEACCESS = conv_dec_hex(CLng(CODE_PROV + 47)) & conv_dec_hex(CLng(CODE_PROV + 141)) & conv_dec_hex(CLng(CODE_PROV + 235)) & conv_dec_hex(CLng(CODE_PROV + 329)) & conv_dec_hex(CLng(CODE_PROV + 517)) & conv_dec_hex(CLng(CODE_PROV + 611))

            For I = 1 To Len(VAL_CODEACCESS)
            Next I

            ' A constant prefix is added and then only the last 25 characters are kept. If the
            ' converted text is shorter than 25 characters, the start of the constant fills the
            ' front. If it is 25 or longer, the constant is cut off entirely.
            VAL_CODEACCESS = "WX1CV2B3NQ4SDF5GH6P4FR9E3G5" + VAL_CODEACCESS

            VAL_CODEACCESS = Strings.Right(VAL_CODEACCESS, 25)

            ' Right(s, n) followed by Left(…, 5) on a 25-character string takes the characters at
            ' positions 26 − n to 30 − n. The PME blocks are therefore positions 1–5, 7–11, 17–21,
            ' 12–16 and 21–25, in box order.
            CODE_PROV1 = Strings.Left(Strings.Right(VAL_CODEACCESS, 5 * 5), 5)
            CODE_PROV2 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 4 - 1)), 5)
            CODE_PROV3 = Strings.Left(Strings.Right(VAL_CODEACCESS, 5 * 2 - 1), 5)
            CODE_PROV4 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 3 - 1)), 5)
            CODE_PROV5 = Strings.Left(Strings.Right(VAL_CODEACCESS, 5), 5)

            ' The And operator does not short-circuit, so all five comparisons are evaluated. The
            ' comparison is exact and case-sensitive, so a lowercase block fails.
            If txtCode1.Text = CODE_PROV1 And txtCode2.Text = CODE_PROV2 And txtCode3.Text = CODE_PROV3 And txtCode4.Text = CODE_PROV4 And txtCode5.Text = CODE_PROV5 Then
                Dim key5 As Microsoft.Win32.RegistryKey
                ' CreateSubKey opens the key when it already exists, so repeated activations reuse
                ' it. The stored code is the CRYPTAGE.MD55 form of the five blocks joined
                ' together, not the typed text itself.
                My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("Quanelor Liasse")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Liasse", True).SetValue("DrvSer", CODE.ToString)
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Liasse", True).SetValue("RefTypEmp", "PME")
                key5 = My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Liasse", True)
                key5.SetValue("RefCodEmp", CRYPTAGE.MD55(CODE_PROV1 & CODE_PROV2 & CODE_PROV3 & CODE_PROV4 & CODE_PROV5))
                My.Computer.Registry.CurrentUser.Close()
                ' Updating the setting changes which tiers Load offers the next time the form
                ' opens.
                My.Settings.lblEMPType = CRYPTAGE.MD55("PME")

                ' The setting was just assigned, so this Select always takes the PME branch. It
                ' refreshes the tier label on the main window.
                Select Case My.Settings.lblEMPType
                    Case CRYPTAGE.MD55("PR")
                        frmPrincipal.lblVersionActuelle.Text = "Démo"
                    Case CRYPTAGE.MD55("PME")
                        frmPrincipal.lblVersionActuelle.Text = "PME Gold"
                    Case CRYPTAGE.MD55("GROUP")
                        frmPrincipal.lblVersionActuelle.Text = "GROUP Gold"
                    Case CRYPTAGE.MD55("PRO")
                        frmPrincipal.lblVersionActuelle.Text = "PRO Gold"
                End Select
                MsgBox("Congratulations, vous avez obtenu votre licence PME-Gold d'utilisation de BrileVan.")
                Me.Close()
            Else
                MsgBox("Veuillez vérifier votre Serial Number.")
                txtCode1.Focus()
            End If
        End If

        ' GROUP uses factor 23 and base 17, so A is in 17..35, B in 17..55, C in 17..63, O in
        ' 17..107 and X in 17..45. The rest follows the PME pipeline.
        If cmbTypeRéférencement.Text = "GROUP Gold" Then
            CODE = Math.Abs(NumSerieDisqueDur.RecupIdHdd(VAL_ASC_LETTRE))

            A = (23 * CODE) Mod (36 - 17) + 17                   'Génération Automatique du Code de Départ
            B = (23 * CODE) Mod (56 - 17) + 17
            C = (23 * CODE) Mod (64 - 17) + 17
            O = (23 * CODE) Mod (108 - 17) + 17
            X = (23 * CODE) Mod (46 - 17) + 17

            CODE_PROV = A * B * C * O * X

            VAL_CODEACCESS = conv_dec_hex(CLng(CODE_PROV + 47)) & conv_dec_hex(CLng(CODE_PROV + 141)) & conv_dec_hex(CLng(CODE_PROV + 235)) & conv_dec_hex(CLng(CODE_PROV + 329)) & conv_dec_hex(CLng(CODE_PROV + 517)) & conv_dec_hex(CLng(CODE_PROV + 611))
            For I = 1 To Len(VAL_CODEACCESS)
            Next I

            VAL_CODEACCESS = "WX1CV2B3NQ4SDF5GH6P4FR9E3G5" + VAL_CODEACCESS

            VAL_CODEACCESS = Strings.Right(VAL_CODEACCESS, 25)

            ' The GROUP blocks are positions 8–12, 3–7, 21–25, 13–17 and 18–22. The same slicing
            ' is used for ETATS FINANCIERS.
            CODE_PROV1 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 3 + 3)), 5)
            CODE_PROV2 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 4 + 3)), 5)
            CODE_PROV3 = Strings.Left(Strings.Right(VAL_CODEACCESS, 5), 5)
            CODE_PROV4 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 2 + 3)), 5)
            CODE_PROV5 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 1 + 3)), 5)

            If txtCode1.Text = CODE_PROV1 And txtCode2.Text = CODE_PROV2 And txtCode3.Text = CODE_PROV3 And txtCode4.Text = CODE_PROV4 And txtCode5.Text = CODE_PROV5 Then
                Dim key5 As Microsoft.Win32.RegistryKey
                My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("Quanelor Liasse")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Liasse", True).SetValue("DrvSer", CODE.ToString)
                ' The tier is stored under RefTypEmp as plain text, beside the RefCodEmp value.
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Liasse", True).SetValue("RefTypEmp", "GROUP")
                key5 = My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Liasse", True)
                key5.SetValue("RefCodEmp", CRYPTAGE.MD55(CODE_PROV1 & CODE_PROV2 & CODE_PROV3 & CODE_PROV4 & CODE_PROV5))
                My.Computer.Registry.CurrentUser.Close()
                My.Settings.lblEMPType = CRYPTAGE.MD55("GROUP")

                Select Case My.Settings.lblEMPType
                    Case CRYPTAGE.MD55("PR")
                        frmPrincipal.lblVersionActuelle.Text = "Démo"
                    Case CRYPTAGE.MD55("PME")
                        frmPrincipal.lblVersionActuelle.Text = "PME Gold"
                    Case CRYPTAGE.MD55("GROUP")
                        frmPrincipal.lblVersionActuelle.Text = "GROUP Gold"
                    Case CRYPTAGE.MD55("PRO")
                        frmPrincipal.lblVersionActuelle.Text = "PRO Gold"
                End Select
                MsgBox("Congratulations, vous avez obtenu votre licence GROUP-Gold d'utilisation de BrileVan.")
                Me.Close()
            Else
                MsgBox("Veuillez vérifier votre Serial Number.")
                txtCode1.Focus()
            End If
        End If

        ' PRO uses factor 31 and base 29, so A and X are in 29..47 and 29..57, B is in 29..67, C
        ' in 29..75 and O in 29..119.
        If cmbTypeRéférencement.Text = "PRO Gold" Then
            CODE = Math.Abs(NumSerieDisqueDur.RecupIdHdd(VAL_ASC_LETTRE))

            A = (31 * CODE) Mod (48 - 29) + 29                   'Génération Automatique du Code de Départ
            B = (31 * CODE) Mod (68 - 29) + 29
            C = (31 * CODE) Mod (76 - 29) + 29
            O = (31 * CODE) Mod (120 - 29) + 29
            X = (31 * CODE) Mod (58 - 29) + 29

            CODE_PROV = A * B * C * O * X

            VAL_CODEACCESS = conv_dec_hex(CLng(CODE_PROV + 47)) & conv_dec_hex(CLng(CODE_PROV + 141)) & conv_dec_hex(CLng(CODE_PROV + 235)) & conv_dec_hex(CLng(CODE_PROV + 329)) & conv_dec_hex(CLng(CODE_PROV + 517)) & conv_dec_hex(CLng(CODE_PROV + 611))

            For I = 1 To Len(VAL_CODEACCESS)
            Next I

            VAL_CODEACCESS = "WX1CV2B3NQ4SDF5GH6P4FR9E3G5" + VAL_CODEACCESS

            VAL_CODEACCESS = Strings.Right(VAL_CODEACCESS, 25)

            ' Unlike the other tiers, the PRO blocks are the five non-overlapping quarters of the
            ' string, in the order 6–10, 21–25, 11–15, 1–5 and 16–20.
            CODE_PROV1 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 4)), 5)
            CODE_PROV2 = Strings.Left(Strings.Right(VAL_CODEACCESS, 5), 5)
            CODE_PROV3 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 3)), 5)
            CODE_PROV4 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 5)), 5)
            CODE_PROV5 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 2)), 5)

            If txtCode1.Text = CODE_PROV1 And txtCode2.Text = CODE_PROV2 And txtCode3.Text = CODE_PROV3 And txtCode4.Text = CODE_PROV4 And txtCode5.Text = CODE_PROV5 Then
                Dim key5 As Microsoft.Win32.RegistryKey
                My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("Quanelor Liasse")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Liasse", True).SetValue("DrvSer", CODE.ToString)
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Liasse", True).SetValue("RefTypEmp", "PRO")
                key5 = My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Liasse", True)
                key5.SetValue("RefCodEmp", CRYPTAGE.MD55(CODE_PROV1 & CODE_PROV2 & CODE_PROV3 & CODE_PROV4 & CODE_PROV5))
                My.Computer.Registry.CurrentUser.Close()
                My.Settings.lblEMPType = CRYPTAGE.MD55("PRO")

                Select Case My.Settings.lblEMPType
                    Case CRYPTAGE.MD55("PR")
                        frmPrincipal.lblVersionActuelle.Text = "Démo"
                    Case CRYPTAGE.MD55("PME")
                        frmPrincipal.lblVersionActuelle.Text = "PME Gold"
                    Case CRYPTAGE.MD55("GROUP")
                        frmPrincipal.lblVersionActuelle.Text = "GROUP Gold"
                    Case CRYPTAGE.MD55("PRO")
                        frmPrincipal.lblVersionActuelle.Text = "PRO Gold"
                End Select
                MsgBox("Congratulations, vous avez obtenu votre licence PRO-Gold d'utilisation de BrileVan.")
                Me.Close()
            Else
                MsgBox("Veuillez vérifier votre Serial Number.")
                txtCode1.Focus()
            End If
        End If

        ' ETATS FINANCIERS uses factor 19, base 39 and its own set of six offsets. On success it
        ' writes RefTypSus and RefCodSus instead of the tier values, so the Gold tier keeps its
        ' settings.
        If cmbTypeRéférencement.Text = "ETATS FINANCIERS" Then
            CODE = Math.Abs(NumSerieDisqueDur.RecupIdHdd(VAL_ASC_LETTRE))

            A = (19 * CODE) Mod (100 - 39) + 39                   'Génération Automatique du Code de Départ
            B = (19 * CODE) Mod (70 - 39) + 39
            C = (19 * CODE) Mod (68 - 39) + 39
            O = (19 * CODE) Mod (130 - 39) + 39
            X = (19 * CODE) Mod (52 - 39) + 39

            CODE_PROV = A * B * C * O * X

            ' Because the offsets differ from the Gold tiers, the same drive value yields a
            ' different code for this licence.
            VAL_CODEACCESS = conv_dec_hex(CLng(CODE_PROV + 59)) & conv_dec_hex(CLng(CODE_PROV + 177)) & conv_dec_hex(CLng(CODE_PROV + 295)) & conv_dec_hex(CLng(CODE_PROV + 413)) & conv_dec_hex(CLng(CODE_PROV + 649)) & conv_dec_hex(CLng(CODE_PROV + 767))
            For I = 1 To Len(VAL_CODEACCESS)
            Next I

            VAL_CODEACCESS = "WX1CV2B3NQ4SDF5GH6P4FR9E3G5" + VAL_CODEACCESS

            VAL_CODEACCESS = Strings.Right(VAL_CODEACCESS, 25)

            CODE_PROV1 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 3 + 3)), 5)
            CODE_PROV2 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 4 + 3)), 5)
            CODE_PROV3 = Strings.Left(Strings.Right(VAL_CODEACCESS, 5), 5)
            CODE_PROV4 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 2 + 3)), 5)
            CODE_PROV5 = Strings.Left(Strings.Right(VAL_CODEACCESS, (5 * 1 + 3)), 5)

            If txtCode1.Text = CODE_PROV1 And txtCode2.Text = CODE_PROV2 And txtCode3.Text = CODE_PROV3 And txtCode4.Text = CODE_PROV4 And txtCode5.Text = CODE_PROV5 Then
                Dim key5 As Microsoft.Win32.RegistryKey
                My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("Quanelor Liasse")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Liasse", True).SetValue("DrvSer", CODE.ToString)
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Liasse", True).SetValue("RefTypSus", "DF")
                key5 = My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Liasse", True)
                key5.SetValue("RefCodSus", CRYPTAGE.MD55(CODE_PROV1 & CODE_PROV2 & CODE_PROV3 & CODE_PROV4 & CODE_PROV5))
                My.Computer.Registry.CurrentUser.Close()
                ' Only the separate setting checked in Load is updated here. The main window's
                ' tier label is left unchanged.
                My.Settings.lblSUSType = CRYPTAGE.MD55("DF")
                MsgBox("Congratulations, vous avez obtenu votre licence ETATS FINANCIERS.")
                Me.Close()
            Else
                MsgBox("Veuillez vérifier votre Serial Number.")
                txtCode1.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The description changes only for the three Gold tiers. Choosing ETATS FINANCIERS leaves
    ''' whatever text was last shown.
    ''' </summary>
    Private Sub cmbTypeRéférencement_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTypeRéférencement.SelectedIndexChanged
        Select Case cmbTypeRéférencement.Text
            Case "PME Gold"
                txtDescriptif.Text = "La version PME Gold vous permet de traiter les Etats Financiers d'une seule société pour un nombre illimité d'exercices."
            Case "GROUP Gold"
                txtDescriptif.Text = "La version GROUP Gold vous permet de traiter les Etats Financiers d'un groupe de trois sociétés pour un nombre illimité d'exercices."
            Case "PRO Gold"
                txtDescriptif.Text = "La version PRO Gold vous permet de traiter les Etats Financiers d'un nombre illimité de sociétés et pour un nombre illimité d'exercices."
        End Select
    End Sub

    Private Sub LinkLabMail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabMail.LinkClicked
        ' Any failure to launch the mail handler is caught and reported in a message box, without
        ' an exception being raised.
        Try
            LinkLabMail.LinkVisited = True
            System.Diagnostics.Process.Start("mailto:commercial@logiciel.example")
        Catch
            MsgBox("Impossible de contacter cet E-mail.")
        End Try
    End Sub

    Private Sub LinkLabSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabSite.LinkClicked
        Try
            LinkLabSite.LinkVisited = True
            System.Diagnostics.Process.Start("http://www.logiciel.example/")
        Catch ex As Exception
            MsgBox("Impossible d'ouvrir le lien.")
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' THEME is set before Show so that the help window opens on this form's topic.
        frmVideoHelp.THEME = "REFERENCEMENT"
        frmVideoHelp.Show()
    End Sub

    Private Sub btnCopierLicence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopierLicence.Click
        ' Copies the displayed text, including the LF prefix, so the exact licence number can be
        ' pasted elsewhere.
        Clipboard.SetText(lblNuméroLicence.Text)
    End Sub

#Region " CODE POUR GESTION DE TEXTBOX "

    Private Sub SELECTIONNER_TOUT(ByVal _TEXTBOX As System.Windows.Forms.TextBox)
        _TEXTBOX.SelectAll()
    End Sub

    Private Sub COLLER(ByVal _TEXTBOX As System.Windows.Forms.TextBox)
        _TEXTBOX.Paste()
    End Sub

    Private Sub COUPER(ByVal _TEXTBOX As System.Windows.Forms.TextBox)
        _TEXTBOX.Cut()
    End Sub

    Private Sub COPIER(ByVal _TEXTBOX As System.Windows.Forms.TextBox)
        _TEXTBOX.Copy()
    End Sub

    Private Sub CollerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollerToolStripMenuItem.Click
        ' The clipboard text is normalised first with CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES.
        ' Only when exactly 25 characters remain is the code split across all five boxes.
        ' Otherwise the raw clipboard content is pasted into the box that last had focus.
        Dim CLIPBOARD_TEXT As String = Clipboard.GetText

        CLIPBOARD_TEXT = ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES(CLIPBOARD_TEXT)

        If CLIPBOARD_TEXT.Length <> 25 Then
            COLLER(_TEXTBOX_SOURCE_CONTROL)
        Else
            ' Filling the boxes in order fires each TextChanged handler, so the focus moves
            ' forward and Valider is enabled once the fifth block is set.
            txtCode1.Text = COLLER_TOUT_LE_CODE_ACCES(CLIPBOARD_TEXT, 1)
            txtCode2.Text = COLLER_TOUT_LE_CODE_ACCES(CLIPBOARD_TEXT, 2)
            txtCode3.Text = COLLER_TOUT_LE_CODE_ACCES(CLIPBOARD_TEXT, 3)
            txtCode4.Text = COLLER_TOUT_LE_CODE_ACCES(CLIPBOARD_TEXT, 4)
            txtCode5.Text = COLLER_TOUT_LE_CODE_ACCES(CLIPBOARD_TEXT, 5)
        End If
    End Sub

    Private Sub SélectionnerToutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SélectionnerToutToolStripMenuItem1.Click
        SELECTIONNER_TOUT(_TEXTBOX_SOURCE_CONTROL)
    End Sub

    Private Sub CouperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouperToolStripMenuItem.Click
        COUPER(_TEXTBOX_SOURCE_CONTROL)
    End Sub

    Private Sub CopierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopierToolStripMenuItem.Click
        COPIER(_TEXTBOX_SOURCE_CONTROL)
    End Sub

    ''' <summary>
    ''' Holds the last code box that received focus. The menu's cut, copy, paste and select-all
    ''' actions act on it, and it is set only by AnyTextBox_GotFocus.
    ''' </summary>
    Private _TEXTBOX_SOURCE_CONTROL As TextBox
    Private Sub AnyTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode1.GotFocus, txtCode2.GotFocus, txtCode3.GotFocus, txtCode4.GotFocus, txtCode5.GotFocus
        _TEXTBOX_SOURCE_CONTROL = CType(sender, TextBox)
        ' Selecting the whole block on entry means the next typed character replaces the block
        ' rather than adding to it.
        _TEXTBOX_SOURCE_CONTROL.SelectAll()
    End Sub

#End Region

#Region " COLLER TOUT LE CODE ACCES DANS LES 5 TEXTBOXS "

    ''' <summary>
    ''' Returns block _CASE (1 to 5) of a 25-character code, covering positions 1–5, 6–10, 11–15,
    ''' 16–20 and 21–25. The input is normalised again here, so callers may pass raw text.
    ''' </summary>
    Private Function COLLER_TOUT_LE_CODE_ACCES(ByVal _CODE_ACCES As String, ByVal _CASE As Int32) As String
        COLLER_TOUT_LE_CODE_ACCES = ""

        Dim CODE_ACCES_CONVERTI As String = ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES(_CODE_ACCES)

        ' If the normalised text is not 25 characters, the original input is returned unchanged. A
        ' _CASE outside 1 to 5 returns an empty string, the default set above.
        If Len(CODE_ACCES_CONVERTI) = 25 Then

            Select Case _CASE
                Case 1
                    COLLER_TOUT_LE_CODE_ACCES = Strings.Left(CODE_ACCES_CONVERTI, 5)
                Case 2
                    COLLER_TOUT_LE_CODE_ACCES = Strings.Left(Strings.Right(CODE_ACCES_CONVERTI, (4 * 5)), 5)
                Case 3
                    COLLER_TOUT_LE_CODE_ACCES = Strings.Left(Strings.Right(CODE_ACCES_CONVERTI, (3 * 5)), 5)
                Case 4
                    COLLER_TOUT_LE_CODE_ACCES = Strings.Left(Strings.Right(CODE_ACCES_CONVERTI, (2 * 5)), 5)
                Case 5
                    COLLER_TOUT_LE_CODE_ACCES = Strings.Right(CODE_ACCES_CONVERTI, 5)
            End Select

        Else
            COLLER_TOUT_LE_CODE_ACCES = _CODE_ACCES
        End If

    End Function

#End Region

End Class
