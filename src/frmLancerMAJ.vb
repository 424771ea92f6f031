Public Class frmLancerMAJ
End Class
