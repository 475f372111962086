Imports System.Data

''' <summary>The xCountries records (Countries).</summary>
Public Class xCountriesDataSet
    Inherits DataSet

    ''' <summary>
    ''' Data set holding the single xCountries table.
    ''' </summary>
    Public Sub New()
        MyBase.New("xCountriesDataSet")
        Tables.Add(New xCountriesDataTable())
    End Sub

    Public ReadOnly Property xCountries() As xCountriesDataTable
        Get
            ' Finds the table by its name, xCountries, and casts it to the typed table.
            Return CType(Tables("xCountries"), xCountriesDataTable)
        End Get
    End Property

    Public Class xCountriesDataTable
        Inherits TypedDataTable(Of xCountriesRow)

        Public Sub New()
            MyBase.New("xCountries")
            ' CountryID is auto-numbered. xAddresses holds it as a Long, and its adapter filters
            ' by it.
            AutoNumber("CountryID")
            ' The code and name strings each take 50 as a third argument.
            AddColumn("CountryCode", GetType(String), 50)
            AddColumn("CountryName", GetType(String), 50)
        End Sub
    End Class

    Public Class xCountriesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Rows are built from a DataRowBuilder, only within this assembly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
