Imports System.Data

''' <summary>Reads and writes the xConfigurations records (see BusinessComponentDataAdapter).</summary>
Public Class xConfigurationsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xConfigurationsDataSet(), "xConfigurations")
    End Sub

End Class
