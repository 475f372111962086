Imports System.Data

''' <summary>
''' Reads the view avwVariationMaterials: the variation materials of a job with their supplier.
''' </summary>
Public Class avwVariationMaterialsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwVariationMaterialsDataSet(), "avwVariationMaterials", "JobID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal intJobID As Long)
        FillQuery(dataSet, 0, -1, intJobID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal intJobID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, intJobID)
    End Sub

    Public Function GetRecordCount(ByVal intJobID As Long) As Integer
        Return CountQuery(intJobID)
    End Function

End Class
