Imports System.Data

''' <summary>Reads and writes the aConstructionCodes records (see BusinessComponentDataAdapter).</summary>
Public Class aConstructionCodesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aConstructionCodesDataSet(), "aConstructionCodes")
    End Sub

End Class
