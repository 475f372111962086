Imports System.Data

''' <summary>Reads and writes the aMeasureUnits records (see BusinessComponentDataAdapter).</summary>
Public Class aMeasureUnitsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aMeasureUnitsDataSet(), "aMeasureUnits")
    End Sub

End Class
