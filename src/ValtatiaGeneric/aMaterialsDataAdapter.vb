Imports System.Data

''' <summary>Reads and writes the aMaterials records (see BusinessComponentDataAdapter).</summary>
Public Class aMaterialsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aMaterialsDataSet(), "aMaterials")
    End Sub

End Class
