' Stand-in for the Flash ActiveX control (a player that cannot be had here): a plain control
' that takes the designer's OcxState and shows the address of the movie it was given.

Namespace Global.AxShockwaveFlashObjects

    Public Class AxShockwaveFlash
        Inherits System.Windows.Forms.Label
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public Property Movie() As String
            Get
                Return Me.Text
            End Get
            Set(ByVal value As String)
                Me.Text = value
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
