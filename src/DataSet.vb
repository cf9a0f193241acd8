''' <summary>
''' Typed DataSet of the sampler project (.ds3): table SAMPLER, one row per pad, all columns text.
''' </summary>
Public Class DataSet
    Inherits System.Data.DataSet

    ''' <summary>
    ''' Assigned once in the constructor and also added to Tables, so code that looks the table up
    ''' by the name "SAMPLER", as DataMod does, works on these same rows.
    ''' </summary>
    Public ReadOnly Property SAMPLER As SAMPLERDataTable

    Public Sub New()
        DataSetName = "DataSet"
        SAMPLER = New SAMPLERDataTable()
        Tables.Add(SAMPLER)
    End Sub

    Public Class SAMPLERDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("SAMPLER")
            ' Every column is text, so positions, paths and labels are read back from XML as
            ' strings.
            For Each name As String In {"START_POS", "END_POS", "LOAD_NAME", "LOAD_PATH", "LOAD_EFFECT", "LABEL_1", "LABEL_2", "LABEL_3"}
                Columns.Add(name, GetType(String))
            Next
        End Sub

        Public Sub AddSAMPLERRow(ByVal row As SAMPLERRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Together with GetRowType, this makes NewRow and the rows loaded by ReadXml SAMPLERRow
        ''' instances.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SAMPLERRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SAMPLERRow)
        End Function
    End Class

    Public Class SAMPLERRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
