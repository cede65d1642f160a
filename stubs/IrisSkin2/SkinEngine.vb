' Stand-in for the commercial IrisSkin2 skin engine, which is not rebuilt here. It draws no skin:
' it keeps the settings the form gives it, so that the program runs with its plain look.
Imports System.Drawing

Namespace Sunisoft.IrisSkin

    Public Class SkinEngine
        Inherits System.ComponentModel.Component

        Public Sub New(ByVal owner As System.ComponentModel.Component)
        End Sub

        Public Property __DrawButtonFocusRectangle As Boolean
        Public Property DisabledButtonTextColor As Color
        Public Property DisabledMenuFontColor As Color
        Public Property InactiveCaptionColor As Color
        Public Property SerialNumber As String
        Public Property SkinFile As String

    End Class

End Namespace
