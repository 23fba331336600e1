Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Controls: Players tab"
#End Region

#Region "Controls: Menu"
#End Region

#Region "Controls: Form"
#End Region

#Region "Controls: Server tab"
#End Region

End Class
