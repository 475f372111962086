Imports System.Data

''' <summary>Reads and writes the aProcedures records (see BusinessComponentDataAdapter).</summary>
Public Class aProceduresDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aProceduresDataSet(), "aProcedures")
    End Sub

End Class
