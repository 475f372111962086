Imports System.Data

''' <summary>Reads and writes the aProcedures records (see BusinessComponentDataAdapter).</summary>
Public Class aProceduresDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aProceduresDataSet(), "aProcedures")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal procedureID As Object)
        FillRows(dataSet, 0, -1, "ProcedureID", procedureID)
    End Sub

End Class
