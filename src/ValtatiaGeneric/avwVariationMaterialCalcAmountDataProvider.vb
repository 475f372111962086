Imports System.Data

''' <summary>
''' Reads the view avwVariationMaterialCalcAmount: the cost and quantity of a variation material, to
''' calculate its amount.
''' </summary>
Public Class avwVariationMaterialCalcAmountDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwVariationMaterialCalcAmountDataSet(), "avwVariationMaterialCalcAmount", "VariationMaterialID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal intID As Long)
        FillQuery(dataSet, 0, -1, intID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal intID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, intID)
    End Sub

    Public Function GetRecordCount(ByVal intID As Long) As Integer
        Return CountQuery(intID)
    End Function

End Class
