Imports System
Imports System.Net.Sockets
Imports JRO

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Connect"
#Region "Create Window Controls"
#End Region

#End Region

End Class
