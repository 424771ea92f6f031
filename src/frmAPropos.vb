Public Class frmAPropos
    Public FORM_CREA_MODIF As String
End Class
