Imports System.Data

''' <summary>The rows of the avwMeasureUnits data provider: measure units by description.</summary>
Public Class avwMeasureUnitsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwMeasureUnitsDataSet")
        ' Adds the single table reached through the avwMeasureUnits property.
        Tables.Add(New avwMeasureUnitsDataTable())
    End Sub

    Public ReadOnly Property avwMeasureUnits() As avwMeasureUnitsDataTable
        Get
            ' Returns Nothing if this key and the table's name differ.
            Return CType(Tables("avwMeasureUnits"), avwMeasureUnitsDataTable)
        End Get
    End Property

    Public Class avwMeasureUnitsDataTable
        Inherits TypedDataTable(Of avwMeasureUnitsRow)

        Public Sub New()
            MyBase.New("avwMeasureUnits")
            ' Two columns: the Long ID and the description that the provider filters on.
            AddColumn("MeasureUnitID", GetType(Long))
            AddColumn("MeasureUnitDescription", GetType(String))
        End Sub
    End Class

    Public Class avwMeasureUnitsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so only the table's row creation supplies the builder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
