Public Class frmSauvegarde
    Public TERMINER As Boolean
End Class
