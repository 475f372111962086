Imports System.Data

''' <summary>The aLocations records (Locations).</summary>
Public Class aLocationsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aLocationsDataSet")
        ' Adds the single table whose name must match the "aLocations" string used by the property
        ' below and by aLocationsDataAdapter.
        Tables.Add(New aLocationsDataTable())
    End Sub

    Public ReadOnly Property aLocations() As aLocationsDataTable
        Get
            Return CType(Tables("aLocations"), aLocationsDataTable)
        End Get
    End Property

    Public Class aLocationsDataTable
        Inherits TypedDataTable(Of aLocationsRow)

        Public Sub New()
            MyBase.New("aLocations")
            AutoNumber("LocationID")
            AddColumn("LocationDescription", GetType(String), 250)
        End Sub
    End Class

    Public Class aLocationsRow
        Inherits DataRow

        ''' <summary>
        ''' DataRow has only this builder-taking constructor, so the row type passes the builder
        ''' through; Friend keeps code outside this assembly from calling it.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
