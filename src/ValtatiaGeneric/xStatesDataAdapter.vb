Imports System.Data

''' <summary>Reads and writes the xStates records (see BusinessComponentDataAdapter).</summary>
Public Class xStatesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xStatesDataSet(), "xStates")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal stateID As Object)
        FillRows(dataSet, 0, -1, "StateID", stateID)
    End Sub

End Class
