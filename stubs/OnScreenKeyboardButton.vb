' Stand-in for RenleTro.OnScreenKeyboardButton, a button that opens the touch-screen keyboard for a
' control. The keyboard is a host program and is not rebuilt: this is a plain button.
Namespace RenleTro
    Public Class OnScreenKeyboardButton
        Inherits Button

        Public Property FocusControl As Control
    End Class
End Namespace
