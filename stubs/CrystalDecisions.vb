' Stand-in for the Crystal Reports runtime (a report renderer that cannot be had here).
' Only the members the program calls: a report takes its data set(s) through SetDataSource,
' may hold subreports, and the viewer shows in grids the tables handed to the report and to
' its subreports, so that what the program computed is on screen. Nothing is laid out or printed.

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private _SOUS_ETATS As New List(Of ReportDocument)

        ' The data handed to the report: a DataSet, a DataTable, or Nothing.
        Public ReadOnly Property DataSource As Object

        Public Sub SetDataSource(ByVal dataSet As Object)
            _DataSource = dataSet
        End Sub

        Public ReadOnly Property Subreports() As List(Of ReportDocument)
            Get
                Return _SOUS_ETATS
            End Get
        End Property

        ' Every table handed to the report and its subreports, in that order.
        Public Function TABLES_A_AFFICHER() As List(Of System.Data.DataTable)
            Dim LISTE As New List(Of System.Data.DataTable)
            If TypeOf DataSource Is System.Data.DataSet Then
                For Each T As System.Data.DataTable In CType(DataSource, System.Data.DataSet).Tables
                    LISTE.Add(T)
                Next
            ElseIf TypeOf DataSource Is System.Data.DataTable Then
                LISTE.Add(CType(DataSource, System.Data.DataTable))
            End If
            For Each SOUS_ETAT As ReportDocument In _SOUS_ETATS
                LISTE.AddRange(SOUS_ETAT.TABLES_A_AFFICHER())
            Next
            Return LISTE
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.Control

        Private _SOURCE As Object
        Private _ONGLETS As New System.Windows.Forms.TabControl

        Public Property ActiveViewIndex As Integer
        Public Property ShowExportButton As Boolean = True
        Public Property ShowPrintButton As Boolean = True

        Public Sub New()
            _ONGLETS.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(_ONGLETS)
        End Sub

        Public Property BorderStyle As System.Windows.Forms.BorderStyle

        ' One tab a table, each with a read-only grid of its rows.
        Public Property ReportSource() As Object
            Get
                Return _SOURCE
            End Get
            Set(ByVal value As Object)
                _SOURCE = value
                _ONGLETS.TabPages.Clear()
                Dim ETAT = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                If ETAT Is Nothing Then Exit Property
                For Each T As System.Data.DataTable In ETAT.TABLES_A_AFFICHER()
                    Dim PAGE As New System.Windows.Forms.TabPage(T.TableName)
                    Dim GRILLE As New System.Windows.Forms.DataGridView
                    GRILLE.Dock = System.Windows.Forms.DockStyle.Fill
                    GRILLE.ReadOnly = True
                    GRILLE.AllowUserToAddRows = False
                    GRILLE.DataSource = T
                    PAGE.Controls.Add(GRILLE)
                    _ONGLETS.TabPages.Add(PAGE)
                Next
            End Set
        End Property
    End Class

End Namespace
