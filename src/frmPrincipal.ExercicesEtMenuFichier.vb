' Handles the main form's exercise menu, its links and its collapsible header panel. Clicking an
' exercise item writes that item's text to My.Settings.lblExercice_En_Cours, rebuilds the window
' title from the settings, and unchecks the other exercise items. Each CheckedChanged handler
' shown closes every MDI child form, so changing the exercise closes the open documents. Assigning
' the title raises frmPrincipal_TextChanged, which reads the same setting to enable or disable the
' Annexe 6 and Annexe 7 commands. The setting must therefore be written before the title is set.
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The setting is written only when the item was unchecked. Clicking the current exercise again
    ''' keeps the stored value but still rebuilds the title and clears the other items. The clicked
    ''' item is never in its own clear list, so it stays checked.
    ''' </summary>
    Private Sub menuFeExercice11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice11.Click

        If Me.menuFeExercice11.Checked = False Then
            Me.menuFeExercice11.Checked = True
            ' The menu item's text is stored as the exercise value. frmPrincipal_TextChanged
            ' compares this value against year strings such as "2012".
            My.Settings.lblExercice_En_Cours = Me.menuFeExercice11.Text
        End If
        ' The title is built after the setting is updated, so the TextChanged handler sees the new
        ' exercise. For example, title "Compta", code "D01", name "Alpha" and exercise "2013" give
        ' "Compta - D01 - Alpha - 2013".
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        ' Items 01 to 15 are cleared except the clicked one, whose slot in the list holds 15
        ' instead. Unchecking a previously checked item among 01 to 10 raises its CheckedChanged
        ' handler below, which closes the MDI children.
        Me.menuFeExercice01.Checked = False
        Me.menuFeExercice02.Checked = False
        Me.menuFeExercice03.Checked = False
        Me.menuFeExercice04.Checked = False
        Me.menuFeExercice05.Checked = False
        Me.menuFeExercice06.Checked = False
        Me.menuFeExercice07.Checked = False
        Me.menuFeExercice08.Checked = False
        Me.menuFeExercice09.Checked = False
        Me.menuFeExercice10.Checked = False
        Me.menuFeExercice15.Checked = False
        Me.menuFeExercice12.Checked = False
        Me.menuFeExercice13.Checked = False
        Me.menuFeExercice14.Checked = False
    End Sub
    ''' <summary>
    ''' CheckedChanged fires when the item is checked and again when another item's Click clears it.
    ''' The child forms close in both cases, whether this exercise is being entered or left.
    ''' </summary>
    Private Sub menuFeExercice10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice10.CheckedChanged
        For Each fille As Form In Me.MdiChildren
            fille.Close()
        Next
    End Sub
    ''' <summary>
    ''' Same pattern as the item 11 handler. Setting Checked to True here raises
    ''' menuFeExercice10_CheckedChanged before the title is rebuilt, so the children close first.
    ''' </summary>
    Private Sub menuFeExercice10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice10.Click

        If Me.menuFeExercice10.Checked = False Then
            Me.menuFeExercice10.Checked = True
            ' The menu text becomes the exercise value used by the title and by the Annexe
            ' enabling logic.
            My.Settings.lblExercice_En_Cours = Me.menuFeExercice10.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        Me.menuFeExercice01.Checked = False
        Me.menuFeExercice02.Checked = False
        Me.menuFeExercice03.Checked = False
        Me.menuFeExercice04.Checked = False
        Me.menuFeExercice05.Checked = False
        Me.menuFeExercice06.Checked = False
        Me.menuFeExercice07.Checked = False
        Me.menuFeExercice08.Checked = False
        Me.menuFeExercice09.Checked = False
        ' Item 15 takes this handler's own slot in the clear list, so item 10 remains the only
        ' checked entry.
        Me.menuFeExercice15.Checked = False
        Me.menuFeExercice11.Checked = False
        Me.menuFeExercice12.Checked = False
        Me.menuFeExercice13.Checked = False
        Me.menuFeExercice14.Checked = False
    End Sub
    ''' <summary>
    ''' Closes all MDI child forms whenever item 09 gains or loses its check.
    ''' </summary>
    Private Sub menuFeExercice09_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice09.CheckedChanged
        For Each fille As Form In Me.MdiChildren
            fille.Close()
        Next
    End Sub
    ''' <summary>
    ''' Selects exercise item 09. The order is check, then store the text, then set the title, then
    ''' uncheck the rest.
    ''' </summary>
    Private Sub menuFeExercice09_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice09.Click

        If Me.menuFeExercice09.Checked = False Then
            Me.menuFeExercice09.Checked = True
            My.Settings.lblExercice_En_Cours = Me.menuFeExercice09.Text
        End If
        ' The title assignment triggers the Annexe menu update, using the value stored just above.
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        Me.menuFeExercice01.Checked = False
        Me.menuFeExercice02.Checked = False
        Me.menuFeExercice03.Checked = False
        Me.menuFeExercice04.Checked = False
        Me.menuFeExercice05.Checked = False
        Me.menuFeExercice06.Checked = False
        Me.menuFeExercice07.Checked = False
        Me.menuFeExercice08.Checked = False
        Me.menuFeExercice15.Checked = False
        Me.menuFeExercice10.Checked = False
        Me.menuFeExercice11.Checked = False
        Me.menuFeExercice12.Checked = False
        Me.menuFeExercice13.Checked = False
        Me.menuFeExercice14.Checked = False
    End Sub
    ''' <summary>
    ''' Closes all MDI child forms whenever item 08 gains or loses its check.
    ''' </summary>
    Private Sub menuFeExercice08_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice08.CheckedChanged
        For Each fille As Form In Me.MdiChildren
            fille.Close()
        Next
    End Sub
    ''' <summary>
    ''' Selects exercise item 08, using the same steps and order as the other Click handlers.
    ''' </summary>
    Private Sub menuFeExercice08_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice08.Click

        If Me.menuFeExercice08.Checked = False Then
            Me.menuFeExercice08.Checked = True
            My.Settings.lblExercice_En_Cours = Me.menuFeExercice08.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        Me.menuFeExercice01.Checked = False
        Me.menuFeExercice02.Checked = False
        Me.menuFeExercice03.Checked = False
        Me.menuFeExercice04.Checked = False
        Me.menuFeExercice05.Checked = False
        Me.menuFeExercice06.Checked = False
        Me.menuFeExercice07.Checked = False
        ' Item 15 is cleared in place of item 08, so the clicked item keeps its check.
        Me.menuFeExercice15.Checked = False
        Me.menuFeExercice09.Checked = False
        Me.menuFeExercice10.Checked = False
        Me.menuFeExercice11.Checked = False
        Me.menuFeExercice12.Checked = False
        Me.menuFeExercice13.Checked = False
        Me.menuFeExercice14.Checked = False
    End Sub
    ''' <summary>
    ''' Closes all MDI child forms whenever item 07 gains or loses its check.
    ''' </summary>
    Private Sub menuFeExercice07_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice07.CheckedChanged
        For Each fille As Form In Me.MdiChildren
            fille.Close()
        Next
    End Sub
    ''' <summary>
    ''' Selects exercise item 07. If it is already checked, the stored exercise value is left
    ''' unchanged.
    ''' </summary>
    Private Sub menuFeExercice07_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice07.Click

        If Me.menuFeExercice07.Checked = False Then
            Me.menuFeExercice07.Checked = True
            My.Settings.lblExercice_En_Cours = Me.menuFeExercice07.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        Me.menuFeExercice01.Checked = False
        Me.menuFeExercice02.Checked = False
        Me.menuFeExercice03.Checked = False
        Me.menuFeExercice04.Checked = False
        Me.menuFeExercice05.Checked = False
        Me.menuFeExercice06.Checked = False
        Me.menuFeExercice15.Checked = False
        Me.menuFeExercice08.Checked = False
        Me.menuFeExercice09.Checked = False
        Me.menuFeExercice10.Checked = False
        Me.menuFeExercice11.Checked = False
        Me.menuFeExercice12.Checked = False
        Me.menuFeExercice13.Checked = False
        Me.menuFeExercice14.Checked = False
    End Sub
    ''' <summary>
    ''' Closes all MDI child forms whenever item 06 gains or loses its check.
    ''' </summary>
    Private Sub menuFeExercice06_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice06.CheckedChanged
        For Each fille As Form In Me.MdiChildren
            fille.Close()
        Next
    End Sub
    ''' <summary>
    ''' Selects exercise item 06 and makes it the only checked exercise entry.
    ''' </summary>
    Private Sub menuFeExercice06_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice06.Click

        If Me.menuFeExercice06.Checked = False Then
            Me.menuFeExercice06.Checked = True
            My.Settings.lblExercice_En_Cours = Me.menuFeExercice06.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        Me.menuFeExercice01.Checked = False
        Me.menuFeExercice02.Checked = False
        Me.menuFeExercice03.Checked = False
        Me.menuFeExercice04.Checked = False
        Me.menuFeExercice05.Checked = False
        Me.menuFeExercice15.Checked = False
        Me.menuFeExercice07.Checked = False
        Me.menuFeExercice08.Checked = False
        Me.menuFeExercice09.Checked = False
        Me.menuFeExercice10.Checked = False
        Me.menuFeExercice11.Checked = False
        Me.menuFeExercice12.Checked = False
        Me.menuFeExercice13.Checked = False
        Me.menuFeExercice14.Checked = False
    End Sub
    ''' <summary>
    ''' Closes all MDI child forms whenever item 05 gains or loses its check.
    ''' </summary>
    Private Sub menuFeExercice05_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice05.CheckedChanged
        For Each fille As Form In Me.MdiChildren
            fille.Close()
        Next
    End Sub
    ''' <summary>
    ''' Selects exercise item 05. Its text drives both the title and the Annexe command state.
    ''' </summary>
    Private Sub menuFeExercice05_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice05.Click

        If Me.menuFeExercice05.Checked = False Then
            Me.menuFeExercice05.Checked = True
            My.Settings.lblExercice_En_Cours = Me.menuFeExercice05.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        Me.menuFeExercice01.Checked = False
        Me.menuFeExercice02.Checked = False
        Me.menuFeExercice03.Checked = False
        Me.menuFeExercice04.Checked = False
        Me.menuFeExercice15.Checked = False
        Me.menuFeExercice06.Checked = False
        Me.menuFeExercice07.Checked = False
        Me.menuFeExercice08.Checked = False
        Me.menuFeExercice09.Checked = False
        Me.menuFeExercice10.Checked = False
        Me.menuFeExercice11.Checked = False
        Me.menuFeExercice12.Checked = False
        Me.menuFeExercice13.Checked = False
        Me.menuFeExercice14.Checked = False
    End Sub
    ''' <summary>
    ''' Closes all MDI child forms whenever item 04 gains or loses its check.
    ''' </summary>
    Private Sub menuFeExercice04_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice04.CheckedChanged
        For Each fille As Form In Me.MdiChildren
            fille.Close()
        Next
    End Sub
    ''' <summary>
    ''' Selects exercise item 04, following the same steps as the other exercise handlers.
    ''' </summary>
    Private Sub menuFeExercice04_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice04.Click

        If Me.menuFeExercice04.Checked = False Then
            Me.menuFeExercice04.Checked = True
            My.Settings.lblExercice_En_Cours = Me.menuFeExercice04.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        Me.menuFeExercice01.Checked = False
        Me.menuFeExercice02.Checked = False
        Me.menuFeExercice03.Checked = False
        Me.menuFeExercice15.Checked = False
        Me.menuFeExercice05.Checked = False
        Me.menuFeExercice06.Checked = False
        Me.menuFeExercice07.Checked = False
        Me.menuFeExercice08.Checked = False
        Me.menuFeExercice09.Checked = False
        Me.menuFeExercice10.Checked = False
        Me.menuFeExercice11.Checked = False
        Me.menuFeExercice12.Checked = False
        Me.menuFeExercice13.Checked = False
        Me.menuFeExercice14.Checked = False
    End Sub
    ''' <summary>
    ''' Closes all MDI child forms whenever item 03 gains or loses its check.
    ''' </summary>
    Private Sub menuFeExercice03_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice03.CheckedChanged
        For Each fille As Form In Me.MdiChildren
            fille.Close()
        Next
    End Sub
    ''' <summary>
    ''' Selects exercise item 03. Unchecking the previously selected item may close the children a
    ''' second time, after they were already closed when this item was checked.
    ''' </summary>
    Private Sub menuFeExercice03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice03.Click

        If Me.menuFeExercice03.Checked = False Then
            Me.menuFeExercice03.Checked = True
            My.Settings.lblExercice_En_Cours = Me.menuFeExercice03.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        Me.menuFeExercice01.Checked = False
        Me.menuFeExercice02.Checked = False
        Me.menuFeExercice15.Checked = False
        Me.menuFeExercice04.Checked = False
        Me.menuFeExercice05.Checked = False
        Me.menuFeExercice06.Checked = False
        Me.menuFeExercice07.Checked = False
        Me.menuFeExercice08.Checked = False
        Me.menuFeExercice09.Checked = False
        Me.menuFeExercice10.Checked = False
        Me.menuFeExercice11.Checked = False
        Me.menuFeExercice12.Checked = False
        Me.menuFeExercice13.Checked = False
        Me.menuFeExercice14.Checked = False
    End Sub
    ''' <summary>
    ''' Closes all MDI child forms whenever item 02 gains or loses its check.
    ''' </summary>
    Private Sub menuFeExercice02_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice02.CheckedChanged
        For Each fille As Form In Me.MdiChildren
            fille.Close()
        Next
    End Sub
    ''' <summary>
    ''' Selects exercise item 02 and unchecks every other item from 01 to 15.
    ''' </summary>
    Private Sub menuFeExercice02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice02.Click

        If Me.menuFeExercice02.Checked = False Then
            Me.menuFeExercice02.Checked = True
            My.Settings.lblExercice_En_Cours = Me.menuFeExercice02.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        Me.menuFeExercice01.Checked = False
        Me.menuFeExercice15.Checked = False
        Me.menuFeExercice03.Checked = False
        Me.menuFeExercice04.Checked = False
        Me.menuFeExercice05.Checked = False
        Me.menuFeExercice06.Checked = False
        Me.menuFeExercice07.Checked = False
        Me.menuFeExercice08.Checked = False
        Me.menuFeExercice09.Checked = False
        Me.menuFeExercice10.Checked = False
        Me.menuFeExercice11.Checked = False
        Me.menuFeExercice12.Checked = False
        Me.menuFeExercice13.Checked = False
        Me.menuFeExercice14.Checked = False
    End Sub
    ''' <summary>
    ''' Closes all MDI child forms whenever item 01 gains or loses its check.
    ''' </summary>
    Private Sub menuFeExercice01_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice01.CheckedChanged
        For Each fille As Form In Me.MdiChildren
            fille.Close()
        Next
    End Sub
    ''' <summary>
    ''' Selects exercise item 01. Its clear list starts with 15 because item 01 is the one left out.
    ''' </summary>
    Private Sub menuFeExercice01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice01.Click

        If Me.menuFeExercice01.Checked = False Then
            Me.menuFeExercice01.Checked = True
            My.Settings.lblExercice_En_Cours = Me.menuFeExercice01.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        Me.menuFeExercice15.Checked = False
        Me.menuFeExercice02.Checked = False
        Me.menuFeExercice03.Checked = False
        Me.menuFeExercice04.Checked = False
        Me.menuFeExercice05.Checked = False
        Me.menuFeExercice06.Checked = False
        Me.menuFeExercice07.Checked = False
        Me.menuFeExercice08.Checked = False
        Me.menuFeExercice09.Checked = False
        Me.menuFeExercice10.Checked = False
        Me.menuFeExercice11.Checked = False
        Me.menuFeExercice12.Checked = False
        Me.menuFeExercice13.Checked = False
        Me.menuFeExercice14.Checked = False
    End Sub
    Private Sub btnValider_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnValider.Click
        ' Uses the Visual Basic default instance of frmRéférencement, so repeated clicks show the
        ' same form object rather than new ones.
        frmRéférencement.Show()
    End Sub
    ''' <summary>
    ''' The link is marked visited before launching. The URL is passed to Process.Start, which hands
    ''' it to the shell's default handler. Any failure is caught and reported with a fixed message.
    ''' </summary>
    Private Sub LinkLabSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabSite.LinkClicked
        Try
            Me.LinkLabSite.LinkVisited = True
            System.Diagnostics.Process.Start("http://www.software-vendor.example/")
        Catch
            MsgBox("Impossible d'ouvrir le lien.")
        End Try
    End Sub
    Private Sub LinkLabMail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabMail.LinkClicked
        Try
            Me.LinkLabMail.LinkVisited = True
            ' A mailto address opens the system's default mail client. If none is registered,
            ' Process.Start throws and the catch shows the message.
            System.Diagnostics.Process.Start("mailto:commercial@software-vendor.example")
        Catch
            MsgBox("Impossible de contacter cet E-mail.")
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the header panel between a height of 0 and 250, then moves the button just below it.
    ''' For example, with a MenuStrip of 24 and a ToolStripHor of 25, shown gives Top = 250 + 24 +
    ''' 25 = 299 and hidden gives Top = 0 + 24 = 24.
    ''' </summary>
    Private Sub btnAfficherMasquer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAfficherMasquer.Click
        ' A height of exactly 0 is the only state treated as hidden. Any other height is collapsed
        ' to 0.
        If Me.TableLayoutPanel2.Height = 0 Then
            Me.TableLayoutPanel2.Height = 250
            ' The horizontal toolstrip height is added only while the panel is shown, matching the
            ' two branches of the resize handlers below.
            Me.btnAfficherMasquer.Top = Me.TableLayoutPanel2.Height + Me.MenuStrip.Height + Me.ToolStripHor.Height
            Me.btnAfficherMasquer.Text = "Masquer"
        Else
            Me.TableLayoutPanel2.Height = 0
            Me.btnAfficherMasquer.Top = Me.TableLayoutPanel2.Height + Me.MenuStrip.Height
            Me.btnAfficherMasquer.Text = "Afficher"
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the button position on every form resize, using the same two formulas as the
    ''' toggle, so the button stays below the panel.
    ''' </summary>
    Private Sub frmPrincipal_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.TableLayoutPanel2.Height = 0 Then
            Me.btnAfficherMasquer.Top = Me.TableLayoutPanel2.Height + Me.MenuStrip.Height
        Else
            Me.btnAfficherMasquer.Top = Me.TableLayoutPanel2.Height + Me.MenuStrip.Height + Me.ToolStripHor.Height
        End If
    End Sub
    ''' <summary>
    ''' Also runs when btnAfficherMasquer_Click changes the panel height, giving the same Top value
    ''' as the click handler. Both paths must keep identical formulas.
    ''' </summary>
    Private Sub TableLayoutPanel2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles TableLayoutPanel2.Resize
        If Me.TableLayoutPanel2.Height = 0 Then
            Me.btnAfficherMasquer.Top = Me.TableLayoutPanel2.Height + Me.MenuStrip.Height
        Else
            Me.btnAfficherMasquer.Top = Me.TableLayoutPanel2.Height + Me.MenuStrip.Height + Me.ToolStripHor.Height
        End If
    End Sub
    Private Sub btnValider_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnValider.MouseEnter
        ' Entering the button calls MSF_BUTT_MOVE on it, and leaving calls MSF_BUTT_DEFAULT, so
        ' each mouse crossing reapplies one of the two styles.
        MiseenFormeBouton.MSF_BUTT_MOVE(Me.btnValider)
    End Sub
    Private Sub btnValider_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnValider.MouseLeave
        MiseenFormeBouton.MSF_BUTT_DEFAULT(Me.btnValider)
    End Sub
    ''' <summary>
    ''' Launches IExplore.exe maximized with the page address as its argument. If the executable
    ''' cannot be started, the exception text is shown.
    ''' </summary>
    Private Sub picFacebook_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The browser is named explicitly instead of letting the shell choose, so these links
            ' depend on IExplore.exe being found.
            Dim ps1 As New ProcessStartInfo("IExplore.exe")
            ps1.WindowStyle = ProcessWindowStyle.Maximized
            ps1.Arguments = "www.facebook.com/example.vendor"
            Process.Start(ps1)
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Same launch pattern as picFacebook_Click, with a different target address.
    ''' </summary>
    Private Sub picTwitter_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim ps1 As New ProcessStartInfo("IExplore.exe")
            ps1.WindowStyle = ProcessWindowStyle.Maximized
            ps1.Arguments = "https://twitter.com/ExampleVendor"
            Process.Start(ps1)
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Same launch pattern, opening the LinkedIn group page.
    ''' </summary>
    Private Sub picLikedIn_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim ps1 As New ProcessStartInfo("IExplore.exe")
            ps1.WindowStyle = ProcessWindowStyle.Maximized
            ps1.Arguments = "http://www.linkedin.com/groups/Example-Vendor"
            Process.Start(ps1)
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Same launch pattern, opening the YouTube channel page.
    ''' </summary>
    Private Sub picYoutube_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim ps1 As New ProcessStartInfo("IExplore.exe")
            ps1.WindowStyle = ProcessWindowStyle.Maximized
            ps1.Arguments = "http://www.youtube.com/user/examplevendor"
            Process.Start(ps1)
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

    End Sub
    ''' <summary>
    ''' Runs each time the form title changes, which the exercise Click handlers cause. It enables
    ''' or disables the Annexe 6 and Annexe 7 menu, submenu and toolbar entries according to the
    ''' stored exercise.
    ''' </summary>
    Private Sub frmPrincipal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        ' The match is an exact string comparison on the stored menu text. For example, "2013"
        ' enables Annexe 6 only, while "2015", an empty string or any unlisted text falls to Case
        ' Else and enables both annexes.
        Select Case My.Settings.lblExercice_En_Cours
            ' Exercises 2006 through 2011 disable both annexes.
            Case "2006", "2007", "2008", "2009", "2010", "2011"
                Me.mnuTrAnnexe6.Enabled = False
                Me.mnuReAnnexe6.Enabled = False
                Me.tlstrpF6005.Enabled = False

                Me.mnuTrAnnexe7.Enabled = False
                Me.mnuReAnnexe7.Enabled = False
                Me.tlstrpSaAnnexe7.Enabled = False
            ' Exercises 2012, 2013 and 2014 each enable Annexe 6 and keep Annexe 7 disabled. These
            ' three branches set identical states.
            Case "2012"
                Me.mnuTrAnnexe6.Enabled = True
                Me.mnuReAnnexe6.Enabled = True
                Me.tlstrpF6005.Enabled = True

                Me.mnuTrAnnexe7.Enabled = False
                Me.mnuReAnnexe7.Enabled = False
                Me.tlstrpSaAnnexe7.Enabled = False
            Case "2013"
                Me.mnuTrAnnexe6.Enabled = True
                Me.mnuReAnnexe6.Enabled = True
                Me.tlstrpF6005.Enabled = True

                Me.mnuTrAnnexe7.Enabled = False
                Me.mnuReAnnexe7.Enabled = False
                Me.tlstrpSaAnnexe7.Enabled = False
            Case "2014"
                Me.mnuTrAnnexe6.Enabled = True
                Me.mnuReAnnexe6.Enabled = True
                Me.tlstrpF6005.Enabled = True

                Me.mnuTrAnnexe7.Enabled = False
                Me.mnuReAnnexe7.Enabled = False
                Me.tlstrpSaAnnexe7.Enabled = False
            ' Any value not listed above enables every annex command.
            Case Else
                Me.mnuTrAnnexe6.Enabled = True
                Me.mnuReAnnexe6.Enabled = True
                Me.tlstrpF6005.Enabled = True

                Me.mnuTrAnnexe7.Enabled = True
                Me.mnuReAnnexe7.Enabled = True
                Me.tlstrpSaAnnexe7.Enabled = True
        End Select
    End Sub
    Private Sub mnuFiCheminDeLaBaseDeDonnées_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiCheminDeLaBaseDeDonnées.Click
        ' Opens the default instance of the database path form.
        frmCheminAcces.Show()
    End Sub
    Private Sub mnuFiUtilaireDeSauvegarde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiUtilaireDeSauvegarde.Click
        ' Opens the default instance of the backup utility form.
        frmSauvegarde.Show()
    End Sub
    ''' <summary>
    ''' Persists the current My.Settings values. ACTIVER_TOUS_LES_ACCES has the same body, so the
    ''' two calls have the same effect.
    ''' </summary>
    Public Sub ANNULER_TOUS_LES_ACCES()
        My.Settings.Save()
    End Sub
    Public Sub ACTIVER_TOUS_LES_ACCES()
        My.Settings.Save()
    End Sub
    Private Sub mnuFiChangerMotDePasse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiChangerMotDePasse.Click
    End Sub
    Private Sub mnuFiUtilisateurs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub mnuFiDroitsDaccès_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
