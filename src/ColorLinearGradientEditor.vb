' Draws a preview swatch for a ColorLinearGradient in a property grid. It clears the cell to
' white, fills it with a horizontal gradient from ColorA to ColorB, and then outlines it in black.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Public Class ColorLinearGradientEditor
    Inherits System.Drawing.Design.UITypeEditor

    Public Overrides Function GetPaintValueSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function

    Public Overrides Sub PaintValue(ByVal e As System.Drawing.Design.PaintValueEventArgs)
        e.Graphics.FillRectangle(Brushes.White, e.Bounds)

        Dim cgb As ColorLinearGradient
        ' Without a context, the passed value is ignored and a default gradient is shown.
        If Not IsNothing(e.Context) Then
            cgb = CType(e.Value, ColorLinearGradient)
        Else
            cgb = New ColorLinearGradient
        End If

        Using pen0 As New Pen(Color.Black, 1)
            Using lgb As New LinearGradientBrush(e.Bounds, cgb.ColorA, cgb.ColorB, LinearGradientMode.Horizontal)
                e.Graphics.FillRectangle(lgb, e.Bounds)
            End Using
            ' One is taken off the width and height so the right and bottom edges of the border
            ' stay inside Bounds.
            e.Graphics.DrawRectangle(pen0, e.Bounds.X, e.Bounds.Y, e.Bounds.Width - 1, e.Bounds.Height - 1)
        End Using
    End Sub

End Class
