' Stand-in for Internet Explorer's ActiveX browser control (AxSHDocVw.AxWebBrowser), which needs
' COM and Windows. It only shows the address it was last sent to; it fetches and renders nothing.
Namespace AxSHDocVw
    Public Class AxWebBrowser
        Inherits System.Windows.Forms.Label
        Implements System.ComponentModel.ISupportInitialize

        Private zustand As System.Windows.Forms.AxHost.State

        Public Property OcxState() As System.Windows.Forms.AxHost.State
            Get
                Return zustand
            End Get
            Set(ByVal value As System.Windows.Forms.AxHost.State)
                zustand = value
            End Set
        End Property

        Public Sub Navigate(ByVal URL As String)
            Text = URL
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
