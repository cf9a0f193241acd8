Imports System.ComponentModel

''' <summary>
''' A two-colour gradient value. Its text form is "ColorA::ColorB" (e.g. "Red::Blue"), which
''' ColorLinearGradientConverter reads back; ColorLinearGradientEditor paints the swatch.
''' </summary>
<TypeConverter(GetType(ColorLinearGradientConverter)), Editor(GetType(ColorLinearGradientEditor), GetType(Drawing.Design.UITypeEditor))>
Public Class ColorLinearGradient

    Public Property ColorA As Color = Color.Black
    Public Property ColorB As Color = Color.White

    Public Sub New()
    End Sub

    Public Sub New(ByVal ColorA As Color, ByVal ColorB As Color)
        Me.ColorA = ColorA
        Me.ColorB = ColorB
    End Sub

    Public Overrides Function ToString() As String
        Dim cc As TypeConverter = TypeDescriptor.GetConverter(GetType(Color))
        Return cc.ConvertToString(ColorA) & "::" & cc.ConvertToString(ColorB)
    End Function

End Class
