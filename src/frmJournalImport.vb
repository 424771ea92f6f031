Imports System.IO

''' <summary>
''' Le journal des importations : le fichier JI.txt que complètent les importations de liasses et de
''' balances (ConnexionBDD.SW_ECRIRE_*), lu au même endroit qu'elles l'écrivent. Les importations
''' s'ajoutent à la fin : la plus récente est en bas, et c'est elle qu'on montre d'abord.
''' </summary>
Public Class frmJournalImport

    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmJournalImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CancelButton = btnAnnuler
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)

        Dim PATH_JI As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Quanelor Consult\Quanelor Liasse\JI.txt"
        If File.Exists(PATH_JI) Then
            txtJournal.Text = File.ReadAllText(PATH_JI)
        Else
            txtJournal.Text = "Aucune importation n'a encore été journalisée."
        End If
        txtJournal.SelectionStart = txtJournal.TextLength
        txtJournal.ScrollToCaret()
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub
End Class
