Public Class frmValidating
End Class
