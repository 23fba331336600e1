Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form
#Region "Form Desinger Code"

#End Region
End Class
