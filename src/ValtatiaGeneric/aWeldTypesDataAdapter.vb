Imports System.Data

''' <summary>Reads and writes the aWeldTypes records (see BusinessComponentDataAdapter).</summary>
Public Class aWeldTypesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aWeldTypesDataSet(), "aWeldTypes")
    End Sub

End Class
