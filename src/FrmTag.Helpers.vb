Partial Public Class FrmTag
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Separator put around the control name in the log lines of this form.
    ''' </summary>
    Private Const ErrorText As String = " : "

    ''' <summary>
    ''' Hides (False) or shows (True) a panel of the tag page; ShowTag shows only the panels the
    ''' chosen tag format supports.
    ''' </summary>
    Private Sub LockPanel(ByVal Panel As Panel, ByVal Available As Boolean)
        Panel.Visible = Available
    End Sub

    Private Function GetComboText(ByVal ComboBox As ComboBox) As String
        Return ComboBox.Text
    End Function

    Private Function FxGetErrorMessage(ByVal ErrorCode As AudioSoundEditor.enumErrorCodes) As String
        Return " " & ErrorCode.ToString()
    End Function
End Class
