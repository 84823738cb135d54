''' <summary>
''' Vertical gauge used by Main for the CPU, RAM and temperature readings: the part filled from
''' the bottom is Value out of 100 of the height.
''' </summary>
Public Class MyVerticalProgessBar
    Inherits System.Windows.Forms.Control

    Private ValueBar As Integer

    Public Property Value() As Integer
        Get
            Return ValueBar
        End Get
        Set(ByVal value As Integer)
            ValueBar = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        ' A reading outside 0-100, such as a temperature above 100°, draws an empty or full bar.
        Dim FillHeight As Integer = Height * Math.Min(Math.Max(ValueBar, 0), 100) / 100
        e.Graphics.FillRectangle(Brushes.WhiteSmoke, 0, Height - FillHeight, Width, FillHeight)
    End Sub
End Class
