Imports System.Windows.Forms.Clipboard

Partial Public Class Kampfsimulator
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

#End Region

End Class
