Public Class frmCrystal
    Public UTILITAIRE As String
End Class
