Public Class frmExercices
End Class
