Imports System.Data

''' <summary>Reads and writes the aProcesses records (see BusinessComponentDataAdapter).</summary>
Public Class aProcessesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aProcessesDataSet(), "aProcesses")
    End Sub

End Class
