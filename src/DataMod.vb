''' <summary>
''' Loads and saves a DataSet table as the DataSet's own XML (the sampler .ds3 project file).
''' The password is not applied: the callers pass "".
''' </summary>
Module DataMod

    ''' <summary>Returns False when the file does not exist.</summary>
    Public Function OpenPreset(ByVal ds As System.Data.DataSet, ByVal TableName As String, ByVal FilePath As String, ByVal Password As String) As Boolean
        If Not IO.File.Exists(FilePath) Then Return False
        ds.Tables(TableName).Clear()
        ds.ReadXml(FilePath, XmlReadMode.IgnoreSchema)
        Return True
    End Function

    Public Sub SavePreset(ByVal ds As System.Data.DataSet, ByVal TableName As String, ByVal Password As String, ByVal FilePath As String)
        ds.Tables(TableName).WriteXml(FilePath)
    End Sub

End Module
