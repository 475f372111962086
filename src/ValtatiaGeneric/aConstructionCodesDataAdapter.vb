Imports System.Data

''' <summary>Reads and writes the aConstructionCodes records (see BusinessComponentDataAdapter).</summary>
Public Class aConstructionCodesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aConstructionCodesDataSet(), "aConstructionCodes")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal constructionCodeID As Object)
        FillRows(dataSet, 0, -1, "ConstructionCodeID", constructionCodeID)
    End Sub

End Class
