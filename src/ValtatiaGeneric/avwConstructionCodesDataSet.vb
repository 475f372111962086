Imports System.Data

''' <summary>
''' The rows of the avwConstructionCodes data provider: construction codes by description.
''' </summary>
Public Class avwConstructionCodesDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the one table at construction.
    ''' </summary>
    Public Sub New()
        MyBase.New("avwConstructionCodesDataSet")
        Tables.Add(New avwConstructionCodesDataTable())
    End Sub

    Public ReadOnly Property avwConstructionCodes() As avwConstructionCodesDataTable
        Get
            ' Returns Nothing if the table name and this string ever drift apart.
            Return CType(Tables("avwConstructionCodes"), avwConstructionCodesDataTable)
        End Get
    End Property

    Public Class avwConstructionCodesDataTable
        Inherits TypedDataTable(Of avwConstructionCodesRow)

        ''' <summary>
        ''' Just the id as a plain Long and the description that the provider's ILIKE term filters
        ''' on.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwConstructionCodes")
            AddColumn("ConstructionCodeID", GetType(Long))
            AddColumn("ConstructionCodeDescription", GetType(String))
        End Sub
    End Class

    Public Class avwConstructionCodesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
