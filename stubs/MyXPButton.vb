' Stand-in for the MyXPButton control library, which can't be had: a plain Button that keeps
' the shape, style and colour settings that the designers give it.
Namespace MyXPButton
    Public Class emunType
        Public Enum BtnShape
            Rectangle
        End Enum

        Public Enum XPStyle
            [Default]
            BlueStyle
            Fade
            Normal
            OliveGreen
            OrangeStyle
            OverloadsXEnabled
            Silver
            SilverTone
            VistaButtonStyle
        End Enum
    End Class

    Public Class MyXPButton
        Inherits Button

        Public Property AdjustImageLocation As Point
        Public Property BtnShape As emunType.BtnShape
        Public Property BtnStyle As emunType.XPStyle
        Public Property ButtonColorA As Color
        Public Property ButtonColorB As Color
    End Class
End Namespace
