Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Imports System.Management

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Form Controls Events"

#Region "Main Form Functions"


#End Region

#End Region

End Class
