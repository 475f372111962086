Imports System.Data

''' <summary>
''' The rows of the avwVariation data provider: the variations of a job with their charge type.
''' </summary>
Public Class avwVariationDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwVariationDataSet")
        Tables.Add(New avwVariationDataTable())
    End Sub

    Public ReadOnly Property avwVariation() As avwVariationDataTable
        Get
            ' Returns Nothing if the table's base name ever stops matching this string.
            Return CType(Tables("avwVariation"), avwVariationDataTable)
        End Get
    End Property

    Public Class avwVariationDataTable
        Inherits TypedDataTable(Of avwVariationRow)

        ''' <summary>
        ''' Seven columns. VariationNumber and VariationQuantity are Integer and VariationDate is
        ''' DateTime. ChargeTypeDescription carries the charge type as text, with no ID. There is no
        ''' JobID column, although the provider filters on JobID, so a filled row does not say which
        ''' job it belongs to.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwVariation")
            AddColumn("VariationID", GetType(Long))
            AddColumn("VariationNumber", GetType(Integer))
            AddColumn("VariationDate", GetType(DateTime))
            AddColumn("VariationDescription", GetType(String))
            AddColumn("VariationQuantity", GetType(Integer))
            AddColumn("VariationName", GetType(String))
            AddColumn("ChargeTypeDescription", GetType(String))
        End Sub
    End Class

    Public Class avwVariationRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows are made by the table.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
