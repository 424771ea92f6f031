Public Class frmJournalImport
End Class
