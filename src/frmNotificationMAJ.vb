Public Class frmNotificationMAJ
End Class
