Imports System.Data

''' <summary>Reads and writes the aTestTypes records (see BusinessComponentDataAdapter).</summary>
Public Class aTestTypesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aTestTypesDataSet(), "aTestTypes")
    End Sub

End Class
