Partial Class frmMalattia
    Inherits System.Windows.Forms.Form

End Class
