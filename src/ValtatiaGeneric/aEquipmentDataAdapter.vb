Imports System.Data

''' <summary>Reads and writes the aEquipment records (see BusinessComponentDataAdapter).</summary>
Public Class aEquipmentDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aEquipmentDataSet(), "aEquipment")
    End Sub

End Class
