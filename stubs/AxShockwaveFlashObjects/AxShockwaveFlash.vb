''' <summary>
''' Stand-in for the Flash Player ActiveX control, a renderer that is not rebuilt here: it plays no
''' movie, it keeps the movie path it is given and shows it, so one sees which view was loaded.
''' </summary>
Public Class AxShockwaveFlash
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize

    Public Property Movie As String
        Get
            Return Text
        End Get
        Set(value As String)
            Text = value
            Invalidate()
        End Set
    End Property

    Public Property OcxState As AxHost.State

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor)
    End Sub
End Class
