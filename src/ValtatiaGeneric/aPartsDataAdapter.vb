Imports System.Data

''' <summary>Reads and writes the aParts records (see BusinessComponentDataAdapter).</summary>
Public Class aPartsDataAdapter
    Inherits BusinessComponentDataAdapter

    ''' <summary>
    ''' Both filter columns below, MeasureUnitID and PartCategoryID, are Long columns of
    ''' aPartsDataTable, named like the keys of aMeasureUnits and aPartCategories.
    ''' </summary>
    Public Sub New()
        MyBase.New(New aPartsDataSet(), "aParts")
    End Sub

    ''' <summary>
    ''' Full fill: 0 and -1 fill the start and limit slots the paged method takes from its caller.
    ''' </summary>
    Public Sub FillByMeasureUnitID(ByVal dataSet As DataSet, ByVal measureUnitID As Object)
        FillRows(dataSet, 0, -1, "MeasureUnitID", measureUnitID)
    End Sub

    Public Sub FillPageByMeasureUnitID(ByVal dataSet As DataSet, ByVal measureUnitID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "MeasureUnitID", measureUnitID)
    End Sub

    ''' <summary>
    ''' Pairs with FillPageByMeasureUnitID: both pass the same column and key to the base class.
    ''' </summary>
    Public Function GetRecordCountByMeasureUnitID(ByVal measureUnitID As Object) As Integer
        Return CountRows("MeasureUnitID", measureUnitID)
    End Function

    ''' <summary>
    ''' The PartCategoryID trio repeats the MeasureUnitID one with a different column name.
    ''' </summary>
    Public Sub FillByPartCategoryID(ByVal dataSet As DataSet, ByVal partCategoryID As Object)
        FillRows(dataSet, 0, -1, "PartCategoryID", partCategoryID)
    End Sub

    Public Sub FillPageByPartCategoryID(ByVal dataSet As DataSet, ByVal partCategoryID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "PartCategoryID", partCategoryID)
    End Sub

    Public Function GetRecordCountByPartCategoryID(ByVal partCategoryID As Object) As Integer
        Return CountRows("PartCategoryID", partCategoryID)
    End Function

End Class
