Imports System.Data

''' <summary>Reads and writes the aMeasureUnits records (see BusinessComponentDataAdapter).</summary>
Public Class aMeasureUnitsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aMeasureUnitsDataSet(), "aMeasureUnits")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal measureUnitID As Object)
        FillRows(dataSet, 0, -1, "MeasureUnitID", measureUnitID)
    End Sub

End Class
