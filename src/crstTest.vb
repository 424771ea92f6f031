' Report class of the project, generated from its .rpt layout, which is missing; it takes its data
' through the Crystal Reports stand-in of stubs/. Its three subreports are, in order, the combined
' view, the note headings and the notes, as frmEtatFin fills them.
Public Class crstTest
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        Subreports.Add(New CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Subreports.Add(New CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Subreports.Add(New CrystalDecisions.CrystalReports.Engine.ReportDocument)
    End Sub
End Class
