Imports System.Data

''' <summary>Reads and writes the aEquipment records (see BusinessComponentDataAdapter).</summary>
Public Class aEquipmentDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aEquipmentDataSet(), "aEquipment")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal equipmentID As Object)
        FillRows(dataSet, 0, -1, "EquipmentID", equipmentID)
    End Sub

End Class
