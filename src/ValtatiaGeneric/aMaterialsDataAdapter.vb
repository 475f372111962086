Imports System.Data

''' <summary>Reads and writes the aMaterials records (see BusinessComponentDataAdapter).</summary>
Public Class aMaterialsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aMaterialsDataSet(), "aMaterials")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal materialID As Object)
        FillRows(dataSet, 0, -1, "MaterialID", materialID)
    End Sub

End Class
