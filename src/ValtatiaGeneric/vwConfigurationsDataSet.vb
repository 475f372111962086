Imports System.Data

''' <summary>
''' The rows of the vwConfigurations data provider: configuration settings by key, value and
''' computer.
''' </summary>
Public Class vwConfigurationsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("vwConfigurationsDataSet")
        ' Adds the single table that the vwConfigurations property returns.
        Tables.Add(New vwConfigurationsDataTable())
    End Sub

    Public ReadOnly Property vwConfigurations() As vwConfigurationsDataTable
        Get
            ' The key must match the table's own name; for a missing name the collection returns
            ' Nothing and so does this property.
            Return CType(Tables("vwConfigurations"), vwConfigurationsDataTable)
        End Get
    End Property

    Public Class vwConfigurationsDataTable
        Inherits TypedDataTable(Of vwConfigurationsRow)

        Public Sub New()
            MyBase.New("vwConfigurations")
            ' There is no ID column. A row is only its key, value and computer, all strings, and
            ' nothing else in it tells one row from another.
            AddColumn("ConfigurationKey", GetType(String))
            AddColumn("ConfigurationValue", GetType(String))
            AddColumn("ConfigurationPC", GetType(String))
        End Sub
    End Class

    Public Class vwConfigurationsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend, so code outside this assembly cannot build rows directly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
