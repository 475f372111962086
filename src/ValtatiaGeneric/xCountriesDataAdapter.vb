Imports System.Data

''' <summary>Reads and writes the xCountries records (see BusinessComponentDataAdapter).</summary>
Public Class xCountriesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xCountriesDataSet(), "xCountries")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal countryID As Object)
        FillRows(dataSet, 0, -1, "CountryID", countryID)
    End Sub

End Class
