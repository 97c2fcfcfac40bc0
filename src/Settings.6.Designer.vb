Partial Class Settings
    Inherits System.Windows.Forms.Form

End Class
