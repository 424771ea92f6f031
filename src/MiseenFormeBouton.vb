''' <summary>
''' Sets a button's back and fore colours to a default or a hover pair taken from My.Settings; the
''' two handler-shaped subs pass their sender through.
''' </summary>
Module MiseenFormeBouton
    Public Sub MSF_BUTT_DEFAULT(ByVal BOUTON As Button)
        BOUTON.BackColor = My.Settings.ColButtBackDefault
        BOUTON.ForeColor = My.Settings.ColButtForeDefault
    End Sub
    Public Sub MSF_BUTT_MOVE(ByVal BOUTON As Button)
        BOUTON.BackColor = My.Settings.ColButtBackMove
        BOUTON.ForeColor = My.Settings.ColButtForeMove
    End Sub

    Public Sub ALL_CONTROLS_MOUSE_MOVE(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The sender must be a Button, or the conversion fails.
        MSF_BUTT_MOVE(sender)
    End Sub
    Public Sub ALL_CONTROLS_MOUSE_LEAVE(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MSF_BUTT_DEFAULT(sender)
    End Sub

End Module
