Imports System.Data

''' <summary>Reads and writes the aProcesses records (see BusinessComponentDataAdapter).</summary>
Public Class aProcessesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aProcessesDataSet(), "aProcesses")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal processID As Object)
        FillRows(dataSet, 0, -1, "ProcessID", processID)
    End Sub

End Class
