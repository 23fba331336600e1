' Stand-in for the SoftwareFX ChartFX Lite chart control, which can't be had: a plain control that
' keeps the values the program sets, with only the members the program calls.
Namespace SoftwareFX.ChartFX.Lite

    Public Enum COD
        Values
    End Enum

    Public Class Axis
        Public Property Min As Double
    End Class

    Public Class Chart
        Inherits System.Windows.Forms.Control

        Private dValues(,) As Double = New Double(-1, -1) {}

        Public Property NSeries As Integer
        Public Property NValues As Integer
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis

        ''' <summary>Starts an edit of nSeries series of nValues values each.</summary>
        Public Sub OpenData(ByVal What As COD, ByVal nSeries As Integer, ByVal nValues As Integer)
            Me.NSeries = nSeries
            Me.NValues = nValues
            dValues = New Double(nSeries - 1, nValues - 1) {}
        End Sub

        Public Property Value(ByVal iSeries As Integer, ByVal iPoint As Integer) As Double
            Get
                Return dValues(iSeries, iPoint)
            End Get
            Set(ByVal v As Double)
                dValues(iSeries, iPoint) = v
            End Set
        End Property

        Public Sub CloseData(ByVal What As COD)
        End Sub

        Public Sub RecalcScale()
            Invalidate()
        End Sub

    End Class

End Namespace
