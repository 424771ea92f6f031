Public Class frmMarketing
End Class
