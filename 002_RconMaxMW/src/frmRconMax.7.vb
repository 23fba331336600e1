Imports Microsoft.Win32
Imports System.Management

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents, so methods can handle this label's events through Handles clauses.
    ''' </summary>
    Friend WithEvents lblModWareFare2 As System.Windows.Forms.Label
End Class
