Public Class frmCheminAcces
End Class
