Imports System.Data

''' <summary>Reads and writes the aChargeType records (see BusinessComponentDataAdapter).</summary>
Public Class aChargeTypeDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aChargeTypeDataSet(), "aChargeType")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal chargeTypeID As Object)
        FillRows(dataSet, 0, -1, "ChargeTypeID", chargeTypeID)
    End Sub

End Class
