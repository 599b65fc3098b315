' Stand-ins for the touch panel, horizontal line and help button controls that the screen's
' designer places.
Namespace PanelTactil2017
    ''' <summary>A panel that shows the buttons put in it.</summary>
    Public Class PanelTactil
        Inherits FlowLayoutPanel

        Public Property ColorActivado As Boolean
        Public Property ColorFondoPanel As Color
        Public Property ColorLabelAccionPanel As Color
        Public Property ColorVisible As Boolean
        Public Property FlechaDerVisible As Boolean
        Public Property FlechaIzqVisible As Boolean
        Public Property MovimientoActivado As Boolean
        Public Property MovimientoVisible As Boolean
        Public Property NumColumnasPanelInterno As Integer
        Public Property NumFilasPanelInterno As Integer

        Public Sub New()
            AutoScroll = True
        End Sub
    End Class
End Namespace

Namespace LineaHorizontal
    ''' <summary>A line in its colour.</summary>
    Public Class LineaHorizontal
        Inherits Control

        Public Property ColorLinea As Color

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using pincel As New SolidBrush(ColorLinea)
                e.Graphics.FillRectangle(pincel, ClientRectangle)
            End Using
        End Sub
    End Class
End Namespace

Namespace BotonAyuda
    ''' <summary>A help button that opens its help page.</summary>
    Public Class BotonAyuda
        Inherits Button

        Public Property WebAyuda As String

        Public Sub New()
            Text = "?"
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If Not String.IsNullOrEmpty(WebAyuda) Then Process.Start(WebAyuda)
        End Sub
    End Class
End Namespace
