Partial Module MainModule

    ''' <summary>
    ''' Leading character of a sampler path that names an entry of the protected media archive (filepath_libmedia).
    ''' </summary>
    Public Const DJStudio_LibMediaIndicator As String = "*"

    Public Function ExceptionString(ByVal ex As Exception, ByVal Context As String) As String
        Return Context & " " & ex.Message
    End Function

    Public Function FunctionReturnString_ProcessException(ByVal ex As Exception) As String
        Return ex.Message
    End Function

    ''' <summary>
    ''' Verbose trace lines are logged only in admin mode.
    ''' </summary>
    Public Sub LogsForm_VerboseAdd(ByVal Text As String)
        If AdminMode Then LogsForm_Add(Text)
    End Sub

End Module
