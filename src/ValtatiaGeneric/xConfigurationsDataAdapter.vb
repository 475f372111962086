Imports System.Data

''' <summary>Reads and writes the xConfigurations records (see BusinessComponentDataAdapter).</summary>
Public Class xConfigurationsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xConfigurationsDataSet(), "xConfigurations")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal configurationKey As Object)
        FillRows(dataSet, 0, -1, "ConfigurationKey", configurationKey)
    End Sub

End Class
