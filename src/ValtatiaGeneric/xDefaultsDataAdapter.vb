Imports System.Data

''' <summary>Reads and writes the xDefaults records (see BusinessComponentDataAdapter).</summary>
Public Class xDefaultsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xDefaultsDataSet(), "xDefaults")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal defaultID As Object)
        FillRows(dataSet, 0, -1, "DefaultID", defaultID)
    End Sub

End Class
