Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

End Class
