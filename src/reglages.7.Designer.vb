Partial Class reglages
    Inherits System.Windows.Forms.Form

End Class
