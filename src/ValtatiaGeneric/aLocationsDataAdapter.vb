Imports System.Data

''' <summary>Reads and writes the aLocations records (see BusinessComponentDataAdapter).</summary>
Public Class aLocationsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aLocationsDataSet(), "aLocations")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal locationID As Object)
        FillRows(dataSet, 0, -1, "LocationID", locationID)
    End Sub

End Class
