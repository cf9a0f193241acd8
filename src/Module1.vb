' Stand-in for the original string table, whose functions hid string literals. Nothing is decoded
' here: each function returns its key as text (a UInteger key as its decimal digits, a String
' argument as given), so distinct keys stay distinct and the same key always gives the same text.
Module Module1
    Public Function bg(Of T)(ByVal key As UInteger) As T
        Return KeyText(Of T)(key)
    End Function

    Public Function bh(Of T)(ByVal key As UInteger) As T
        Return KeyText(Of T)(key)
    End Function

    Public Function bi(Of T)(ByVal key As UInteger) As T
        Return KeyText(Of T)(key)
    End Function

    Public Function bj(Of T)(ByVal key As UInteger) As T
        Return KeyText(Of T)(key)
    End Function

    Public Function bk(Of T)(ByVal key As UInteger) As T
        Return KeyText(Of T)(key)
    End Function

    Public Function GetStringA(Of T)(ByVal key As UInteger) As T
        Return KeyText(Of T)(key)
    End Function

    Public Function GetStringB(Of T)(ByVal key As UInteger) As T
        Return KeyText(Of T)(key)
    End Function

    Public Function GetStringC(Of T)(ByVal key As UInteger) As T
        Return KeyText(Of T)(key)
    End Function

    Public Function GetStringD(Of T)(ByVal key As UInteger) As T
        Return KeyText(Of T)(key)
    End Function

    Public Function GetStringE(Of T)(ByVal key As UInteger) As T
        Return KeyText(Of T)(key)
    End Function

    Public Function bg(ByVal key As String) As String
        Return key
    End Function

    Public Function bh(ByVal key As String) As String
        Return key
    End Function

    Public Function bi(ByVal key As String) As String
        Return key
    End Function

    Public Function bj(ByVal key As String) As String
        Return key
    End Function

    Public Function D(ByVal key As String) As String
        Return key
    End Function

    Private Function KeyText(Of T)(ByVal key As UInteger) As T
        Return DirectCast(CObj(key.ToString()), T)
    End Function
End Module
