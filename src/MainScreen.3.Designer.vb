Partial Class MainScreen
    Inherits System.Windows.Forms.Form

End Class
