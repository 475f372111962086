Imports System.Data

''' <summary>The rows of the vwCountries data provider: countries by code and name.</summary>
Public Class vwCountriesDataSet
    Inherits DataSet

    Public Sub New()
        ' Names the DataSet. The table it adds is reached by its own name, vwCountries.
        MyBase.New("vwCountriesDataSet")
        Tables.Add(New vwCountriesDataTable())
    End Sub

    Public ReadOnly Property vwCountries() As vwCountriesDataTable
        Get
            ' This relies on the key matching the table's constructor name; otherwise it returns
            ' Nothing.
            Return CType(Tables("vwCountries"), vwCountriesDataTable)
        End Get
    End Property

    Public Class vwCountriesDataTable
        Inherits TypedDataTable(Of vwCountriesRow)

        Public Sub New()
            MyBase.New("vwCountries")
            ' CountryID is Long; code and name are strings, the two columns that the provider's
            ' filters match.
            AddColumn("CountryID", GetType(Long))
            AddColumn("CountryCode", GetType(String))
            AddColumn("CountryName", GetType(String))
        End Sub
    End Class

    Public Class vwCountriesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend, so only this assembly can build rows directly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
