Imports System.Data

''' <summary>
''' The rows of the avwPartCheckNumber data provider: the part with this part number, if there is
''' one.
''' </summary>
Public Class avwPartCheckNumberDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwPartCheckNumberDataSet")
        Tables.Add(New avwPartCheckNumberDataTable())
    End Sub

    Public ReadOnly Property avwPartCheckNumber() As avwPartCheckNumberDataTable
        Get
            Return CType(Tables("avwPartCheckNumber"), avwPartCheckNumberDataTable)
        End Get
    End Property

    Public Class avwPartCheckNumberDataTable
        Inherits TypedDataTable(Of avwPartCheckNumberRow)

        Public Sub New()
            MyBase.New("avwPartCheckNumber")
            AddColumn("PartID", GetType(Long))
        End Sub
    End Class

    Public Class avwPartCheckNumberRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
