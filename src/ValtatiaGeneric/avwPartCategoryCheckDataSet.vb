Imports System.Data

''' <summary>
''' The rows of the avwPartCategoryCheck data provider: the part category with this description, if
''' there is one.
''' </summary>
Public Class avwPartCategoryCheckDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwPartCategoryCheckDataSet")
        Tables.Add(New avwPartCategoryCheckDataTable())
    End Sub

    Public ReadOnly Property avwPartCategoryCheck() As avwPartCategoryCheckDataTable
        Get
            Return CType(Tables("avwPartCategoryCheck"), avwPartCategoryCheckDataTable)
        End Get
    End Property

    Public Class avwPartCategoryCheckDataTable
        Inherits TypedDataTable(Of avwPartCategoryCheckRow)

        Public Sub New()
            MyBase.New("avwPartCategoryCheck")
            AddColumn("PartCategoryID", GetType(Long))
        End Sub
    End Class

    Public Class avwPartCategoryCheckRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
