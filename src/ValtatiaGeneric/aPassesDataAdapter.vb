Imports System.Data

''' <summary>Reads and writes the aPasses records (see BusinessComponentDataAdapter).</summary>
Public Class aPassesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aPassesDataSet(), "aPasses")
    End Sub

End Class
