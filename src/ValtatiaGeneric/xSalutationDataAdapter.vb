Imports System.Data

''' <summary>Reads and writes the xSalutation records (see BusinessComponentDataAdapter).</summary>
Public Class xSalutationDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xSalutationDataSet(), "xSalutation")
    End Sub

End Class
