Partial Public Class frmRconMax

End Class
