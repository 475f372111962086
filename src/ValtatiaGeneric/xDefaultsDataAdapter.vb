Imports System.Data

''' <summary>Reads and writes the xDefaults records (see BusinessComponentDataAdapter).</summary>
Public Class xDefaultsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xDefaultsDataSet(), "xDefaults")
    End Sub

End Class
