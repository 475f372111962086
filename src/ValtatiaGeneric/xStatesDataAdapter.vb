Imports System.Data

''' <summary>Reads and writes the xStates records (see BusinessComponentDataAdapter).</summary>
Public Class xStatesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xStatesDataSet(), "xStates")
    End Sub

End Class
