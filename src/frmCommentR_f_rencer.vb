Public Class frmCommentRéférencer
End Class
