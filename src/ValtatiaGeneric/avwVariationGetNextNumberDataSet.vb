Imports System.Data

''' <summary>
''' The rows of the avwVariationGetNextNumber data provider: the next variation number of each job
''' (one more than its highest, 1 for its first).
''' </summary>
Public Class avwVariationGetNextNumberDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwVariationGetNextNumberDataSet")
        Tables.Add(New avwVariationGetNextNumberDataTable())
    End Sub

    Public ReadOnly Property avwVariationGetNextNumber() As avwVariationGetNextNumberDataTable
        Get
            Return CType(Tables("avwVariationGetNextNumber"), avwVariationGetNextNumberDataTable)
        End Get
    End Property

    Public Class avwVariationGetNextNumberDataTable
        Inherits TypedDataTable(Of avwVariationGetNextNumberRow)

        Public Sub New()
            MyBase.New("avwVariationGetNextNumber")
            AddColumn("VariationNumber", GetType(Integer))
        End Sub
    End Class

    Public Class avwVariationGetNextNumberRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
