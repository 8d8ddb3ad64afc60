' Stand-in for the ExtendedDotNET panel control, which can't be had: a Panel that keeps the
' border, caption and gradient settings that the designers give it and fills its background
' with the gradient.
Namespace ExtendedDotNET.Controls
    Public Enum BorderStyle
        Standard
        Flat
        Fancy
        Office2007
        Rounded
        Shadow
        Style1
        TwoColorsGradient
    End Enum
End Namespace

Namespace ExtendedDotNET.Controls.Panels
    Public Class Panel
        Inherits System.Windows.Forms.Panel

        Public Property Border As Boolean
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer
        Public Property Caption As Boolean
        Public Property CaptionBeginColor As Color
        Public Property CaptionEndColor As Color
        Public Property CaptionGradientDirection As Drawing2D.LinearGradientMode
        Public Property CaptionHeight As Integer
        Public Property CaptionText As String
        Public Property CaptionTextAlignment As StringAlignment
        Public Property CaptionTextColor As Color
        Public Property GradientDirection As Drawing2D.LinearGradientMode
        Public Property GradientEnd As Color
        Public Property GradientStart As Color
        Public Property IconVisible As Boolean
        Public Property PanelIcon As Image
        Public Property Style As ExtendedDotNET.Controls.BorderStyle
        Public Property TextAntialias As Boolean

        ''' <summary>
        ''' This stub paints only the gradient background and a plain border. The library's panel
        ''' also draws a caption bar and icon, but here Caption, CaptionText, PanelIcon, Style and
        ''' TextAntialias are kept and never painted.
        ''' </summary>
        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            If Width = 0 OrElse Height = 0 OrElse GradientStart.IsEmpty Then
                MyBase.OnPaintBackground(e)
                Return
            End If
            Using brush As New Drawing2D.LinearGradientBrush(ClientRectangle, GradientStart, GradientEnd, GradientDirection)
                e.Graphics.FillRectangle(brush, ClientRectangle)
            End Using
            If Border Then
                Using pen As New Pen(BorderColor, BorderWidth)
                    e.Graphics.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
                End Using
            End If
        End Sub
    End Class
End Namespace
