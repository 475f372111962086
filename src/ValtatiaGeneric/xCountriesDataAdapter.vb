Imports System.Data

''' <summary>Reads and writes the xCountries records (see BusinessComponentDataAdapter).</summary>
Public Class xCountriesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xCountriesDataSet(), "xCountries")
    End Sub

End Class
