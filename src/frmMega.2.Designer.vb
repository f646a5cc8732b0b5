Partial Class frmMega
    Inherits System.Windows.Forms.Form

End Class
