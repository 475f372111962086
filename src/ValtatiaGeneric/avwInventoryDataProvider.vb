Imports System.Data

''' <summary>
''' Reads the view avwInventory: inventory of the parts, by part, part category and part number.
''' </summary>
Public Class avwInventoryDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Two bare id terms (PartID, PartCategoryID), then an ILIKE term on PartNumber. The three
        ' methods pass their values in this order.
        MyBase.New(New avwInventoryDataSet(), "avwInventory", "PartID", "PartCategoryID", "PartNumber ILIKE")
    End Sub

    ''' <summary>
    ''' Both ids are Long, so neither can be Nothing: a Nothing passed in arrives as 0.
    ''' </summary>
    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngPartID As Long, ByVal lngCategoryID As Long, ByVal strPartNumber As String)
        FillQuery(dataSet, 0, -1, lngPartID, lngCategoryID, strPartNumber)
    End Sub

    ''' <summary>
    ''' Same three filter values as Fill, with the caller's startRow and maxRows in place of the
    ''' fixed 0 and -1.
    ''' </summary>
    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngPartID As Long, ByVal lngCategoryID As Long, ByVal strPartNumber As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngPartID, lngCategoryID, strPartNumber)
    End Sub

    ''' <summary>
    ''' Counts under the same three values, in the same order, as the fills, so the total matches
    ''' what they read.
    ''' </summary>
    Public Function GetRecordCount(ByVal lngPartID As Long, ByVal lngCategoryID As Long, ByVal strPartNumber As String) As Integer
        Return CountQuery(lngPartID, lngCategoryID, strPartNumber)
    End Function

End Class
