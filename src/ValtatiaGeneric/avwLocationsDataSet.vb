Imports System.Data

''' <summary>The rows of the avwLocations data provider: locations by description.</summary>
Public Class avwLocationsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwLocationsDataSet")
        ' Adds the single table reached through the avwLocations property.
        Tables.Add(New avwLocationsDataTable())
    End Sub

    Public ReadOnly Property avwLocations() As avwLocationsDataTable
        Get
            ' Returns Nothing if this key and the table's name differ.
            Return CType(Tables("avwLocations"), avwLocationsDataTable)
        End Get
    End Property

    Public Class avwLocationsDataTable
        Inherits TypedDataTable(Of avwLocationsRow)

        Public Sub New()
            MyBase.New("avwLocations")
            ' Two columns: the Long ID and the description that the provider's filter is named
            ' after.
            AddColumn("LocationID", GetType(Long))
            AddColumn("LocationDescription", GetType(String))
        End Sub
    End Class

    Public Class avwLocationsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so only the table's row creation supplies the builder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
