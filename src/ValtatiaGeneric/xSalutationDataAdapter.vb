Imports System.Data

''' <summary>Reads and writes the xSalutation records (see BusinessComponentDataAdapter).</summary>
Public Class xSalutationDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xSalutationDataSet(), "xSalutation")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal salutationID As Object)
        FillRows(dataSet, 0, -1, "SalutationID", salutationID)
    End Sub

End Class
