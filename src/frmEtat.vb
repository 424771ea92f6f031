''' <summary>
''' Shows one declaration's stored records in a Crystal report, inside a full-screen child window of
''' frmPrincipal. Callers set LIASSE and DECLARATION_ID before the form loads. The Load handler
''' combines them with the folder and year from settings, queries the records sorted by record code,
''' and binds the resulting DataSet to one of two reports.
''' </summary>
Public Class frmEtat
    Public LIASSE As String
    Public DECLARATION_ID As String
  
    Public Sub New()
        InitializeComponent()
        ' Enfant de la fenêtre principale dès sa création : donné seulement au chargement, Mono
        ' referait la fenêtre en en laissant une seconde à l'écran, et chargerait la forme deux fois.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmEtat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = My.Computer.Screen.WorkingArea.Width
        Me.Height = My.Computer.Screen.WorkingArea.Height
        Me.Top = frmPrincipal.Top
        Me.Left = frmPrincipal.Left

        Dim DTS As DataSet

        ' "F6001" selects the first report; any other value, including Nothing, selects the
        ' second.
        Select Case LIASSE
            Case "F6001"

                DTS = ConnexionBDD.DTS_ORDERBY(My.Settings.lblPathMDB, "_004_TOUS_LES_CHAMPS", "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_DECLAR_ID", "=", DECLARATION_ID, "DET_LIASSE", "=", LIASSE, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False, "DET_CODE_ENREGISTREMENT", "ASC")
                Me.crstLiassF60011.SetDataSource(DTS)
                CrystalReportViewer1.ReportSource = crstLiassF60011
            Case Else
                ' Same filters as above, and also excludes record code "F60050000".
                DTS = ConnexionBDD.DTS_ORDERBY(My.Settings.lblPathMDB, "_004_TOUS_LES_CHAMPS", "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_DECLAR_ID", "=", DECLARATION_ID, "DET_LIASSE", "=", LIASSE, "DET_CODE_ENREGISTREMENT", "<>", "F60050000", Nothing, Nothing, False, Nothing, Nothing, False, "DET_CODE_ENREGISTREMENT", "ASC")
                Me.crstLiasseF60021.SetDataSource(DTS)
                CrystalReportViewer1.ReportSource = crstLiasseF60021
        End Select


        ' Any exception is swallowed, so the screen-sized bounds set earlier still apply.
        Try
            Me.MdiParent = frmPrincipal
            Me.Dock = DockStyle.Fill
        Catch
        End Try


    End Sub
End Class
