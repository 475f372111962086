Imports System.Data

''' <summary>The aConstructionCodes records (Construction Codes).</summary>
Public Class aConstructionCodesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aConstructionCodesDataSet")
        ' Adds the one table that the aConstructionCodes property looks up.
        Tables.Add(New aConstructionCodesDataTable())
    End Sub

    Public ReadOnly Property aConstructionCodes() As aConstructionCodesDataTable
        Get
            ' The lookup relies on the literal "aConstructionCodes" matching the table's own
            ' constructor argument.
            Return CType(Tables("aConstructionCodes"), aConstructionCodesDataTable)
        End Get
    End Property

    Public Class aConstructionCodesDataTable
        Inherits TypedDataTable(Of aConstructionCodesRow)

        Public Sub New()
            MyBase.New("aConstructionCodes")
            ' The same column name is used by the ConstructionCodeID fill and count methods of
            ' aJobsDataAdapter.
            AutoNumber("ConstructionCodeID")
            ' The only String column in these data sets that passes 100 rather than 250 as its
            ' third argument.
            AddColumn("ConstructionCodeDescription", GetType(String), 100)
        End Sub
    End Class

    Public Class aConstructionCodesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
