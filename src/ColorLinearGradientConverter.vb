' Lets a property grid turn ColorLinearGradient values into text and back, and rebuild them from
' their expanded ColorA and ColorB sub-properties. Text input is split on "::" and each piece is
' parsed with the standard Color converter. Output text comes from the gradient's own ToString.
' Every parse failure is logged before an ArgumentException is thrown.
Imports System.ComponentModel
Friend Class ColorLinearGradientConverter
    Inherits System.ComponentModel.ExpandableObjectConverter

    ''' <summary>
    ''' Returning True makes the designer build a new object through CreateInstance whenever ColorA
    ''' or ColorB is edited.
    ''' </summary>
    Public Overrides Function GetCreateInstanceSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function

    Public Overrides Function CreateInstance(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal propertyValues As System.Collections.IDictionary) As Object
        Dim cgb As New ColorLinearGradient
        ' The dictionary keys must match the ColorA and ColorB property names.
        cgb.ColorA = propertyValues("ColorA")
        cgb.ColorB = propertyValues("ColorB")
        Return cgb
    End Function

    Public Overrides Function CanConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal sourceType As System.Type) As Boolean
        If sourceType Is GetType(System.String) Then
            Return True
        End If
        Return MyBase.CanConvertFrom(context, sourceType)
    End Function

    Public Overrides Function ConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object) As Object
        If TypeOf value Is String Then
            Try
                Dim items() As System.String
                Dim colorList As New List(Of Drawing.Color)
                ' For example, "Red::Blue" gives two pieces, each converted to a Color.
                items = Split(CType(value, String), "::")

                For Each text0 As String In items
                    colorList.Add(TypeDescriptor.GetConverter(GetType(Color)).ConvertFromString(text0))
                Next

                If Not IsNothing(colorList) Then
                    ' Any count other than two is rejected, e.g. "Red" gives one color and
                    ' "Red::Green::Blue" gives three.
                    If colorList.Count <> 2 Then Throw New ArgumentException()
                End If
                Return New ColorLinearGradient(colorList(0), colorList(1))
            Catch ex As Exception
                MainModule.LogsForm_Add(ex.Message & vbCrLf)
                Throw New ArgumentException(String.Format("Can not convert '{0}' to type ColorLinearGradient", CType(value, String)))
            End Try
        End If
        ' Non-string input is not passed to the base converter; it yields a default gradient.
        Return New ColorLinearGradient
    End Function

    Public Overrides Function ConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
        ' Any other value or destination type is left to the base converter.
        If destinationType Is GetType(System.String) AndAlso TypeOf value Is ColorLinearGradient Then
            Return CType(value, ColorLinearGradient).ToString()
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function

End Class
