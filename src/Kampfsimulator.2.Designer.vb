Partial Class Kampfsimulator
    Inherits System.Windows.Forms.Form

End Class
