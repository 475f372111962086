Imports System.Data

''' <summary>Reads and writes the aChargeType records (see BusinessComponentDataAdapter).</summary>
Public Class aChargeTypeDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aChargeTypeDataSet(), "aChargeType")
    End Sub

End Class
