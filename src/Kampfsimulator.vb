Imports System.Windows.Forms.Clipboard

Partial Public Class Kampfsimulator
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    ''' <summary>
    ''' Controls are created only by InitializeComponent, so every field below is Nothing until that
    ''' call returns. Any setup that touches a control must come after it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem Aufruf von InitializeComponent() hinzu

    End Sub

    'Overrides dispose to clean up the component list.
    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when called from the finalizer. Other managed objects may already be
        ' finalized then, so components is disposed only on an explicit Dispose.
        If disposing Then
            ' components stays Nothing when the designer added no component that needs disposal.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This always runs, whatever disposing is, so the base form still releases its window
        ' handle and child controls.
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region " Código generado por el Diseñador de Windows Forms "

#End Region
End Class
