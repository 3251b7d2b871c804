' Stand-in for the Flash player control (AxShockwaveFlashObjects), which needs Windows and the Flash
' player. It plays nothing: it shows the loaded movie's file name on the movie's background colour.
Imports System.ComponentModel
Imports System.IO

Namespace AxShockwaveFlashObjects

    Public Class AxShockwaveFlash
        Inherits Control
        Implements ISupportInitialize

        Private mBGColor As String
        Private mMovie As String = ""

        Public Property OcxState As AxHost.State
        Public Property ContainingControl As ContainerControl

        ''' <summary>
        ''' The background colour as RRGGBB hex digits.
        ''' </summary>
        Public Property BGColor As String
            Get
                Return mBGColor
            End Get
            Set(ByVal Value As String)
                mBGColor = Value
                BackColor = ColorTranslator.FromHtml("#" & Value)
            End Set
        End Property

        Public Property Movie As String
            Get
                Return mMovie
            End Get
            Set(ByVal Value As String)
                mMovie = Value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Nothing plays here, so there is nothing to stop.
        ''' </summary>
        Public Sub [Stop]()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim TextColor As Color = If(BackColor.GetBrightness() > 0.5, Color.Black, Color.White)
            TextRenderer.DrawText(e.Graphics, Path.GetFileName(mMovie), Font, ClientRectangle, TextColor, _
                TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
