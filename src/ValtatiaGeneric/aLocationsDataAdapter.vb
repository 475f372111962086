Imports System.Data

''' <summary>Reads and writes the aLocations records (see BusinessComponentDataAdapter).</summary>
Public Class aLocationsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aLocationsDataSet(), "aLocations")
    End Sub

End Class
