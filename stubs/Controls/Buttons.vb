' Stand-in for the themed Buttons control library that TermAdminMain's designer uses. The
' original library is not in the repo and no registry serves it; this is a plain Button whose
' face shows ThemeColor, and ToggleColor while it is held down.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Buttons
    Public Class Buttons
        Inherits Button

        Public Enum Themes
            Bar
        End Enum

        Private themeColorValue As Color = Color.SteelBlue

        Public Sub New()
            FlatStyle = FlatStyle.Flat
            BackColor = themeColorValue
        End Sub

        Public Property ButtonTheme As Themes = Themes.Bar

        Public Property ToggleColor As Color = Color.Gray

        ' 0 is an opaque face, the only value the designer sets.
        Public Property Transparency As Short

        Public Property ThemeColor As Color
            Get
                Return themeColorValue
            End Get
            Set(value As Color)
                themeColorValue = value
                BackColor = value
            End Set
        End Property

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            BackColor = ToggleColor
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            BackColor = themeColorValue
            MyBase.OnMouseUp(e)
        End Sub
    End Class
End Namespace
