Imports System.Data

''' <summary>
''' Reads the view avwParts: parts with their category, by part number and category.
''' </summary>
Public Class avwPartsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Takes two criteria: PartNumber matched with ILIKE, and PartCategoryID compared as a
        ' plain value. Fill, FillPage and GetRecordCount pass their values in this same order, so
        ' adding or reordering a criterion means changing all three.
        MyBase.New(New avwPartsDataSet(), "avwParts", "PartNumber ILIKE", "PartCategoryID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strPartNumber As String, ByVal lngCategoryID As Long)
        ' Passes 0 and -1 as the start row and row limit, then the number and category in
        ' constructor order.
        FillQuery(dataSet, 0, -1, strPartNumber, lngCategoryID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strPartNumber As String, ByVal lngCategoryID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strPartNumber, lngCategoryID)
    End Sub

    Public Function GetRecordCount(ByVal strPartNumber As String, ByVal lngCategoryID As Long) As Integer
        ' Uses the same two filter values as Fill, in the same order.
        Return CountQuery(strPartNumber, lngCategoryID)
    End Function

End Class
