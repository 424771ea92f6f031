Public Class frmExcuse


    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmExcuse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MdiParent = frmPrincipal
        ' Centres within the main window, leaving out the vertical toolbar's width.
        Me.Left = (frmPrincipal.Width - frmPrincipal.ToolStripVert.Width - Me.Width) / 2
        Me.Top = (frmPrincipal.Height - frmPrincipal.ToolStripHor.Height - frmPrincipal.StatusStrip.Height - frmPrincipal.MenuStrip.Height - Me.Height) / 2
        ' The hidden text box only holds the message resource; the browser renders it as HTML.
        WebBrowser1.DocumentText = RichTextBox1.Text

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Close()

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        Try

            ' Saved at each toggle, so unticking brings the notice back.
            My.Settings.NePlusAfficherExcuse = CheckBox1.Checked
            My.Settings.Save()

        Catch ex As Exception


        End Try


    End Sub
End Class
