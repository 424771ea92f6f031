' Report class of the project, generated from its .rpt layout, which is missing; it takes its data
' through the Crystal Reports stand-in of stubs/.
Public Class crstLiassF6001
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
