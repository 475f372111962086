Imports System.Data

''' <summary>Reads and writes the aInventory records (see BusinessComponentDataAdapter).</summary>
Public Class aInventoryDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        ' "aInventory" must match the table name that aInventoryDataSet adds.
        MyBase.New(New aInventoryDataSet(), "aInventory")
    End Sub

    Public Sub FillByLocationID(ByVal dataSet As DataSet, ByVal locationID As Object)
        ' The same call as FillPageByLocationID, with 0 and -1 fixed in the startRow and maxRows
        ' positions.
        FillRows(dataSet, 0, -1, "LocationID", locationID)
    End Sub

    Public Sub FillPageByLocationID(ByVal dataSet As DataSet, ByVal locationID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' startRow and maxRows are forwarded unchanged.
        FillRows(dataSet, startRow, maxRows, "LocationID", locationID)
    End Sub

    Public Function GetRecordCountByLocationID(ByVal locationID As Object) As Integer
        ' Counts over the same LocationID column and key that the fills use.
        Return CountRows("LocationID", locationID)
    End Function

    Public Sub FillByPartID(ByVal dataSet As DataSet, ByVal partID As Object)
        ' The PartID methods repeat the LocationID pattern, with only the filter column changed.
        FillRows(dataSet, 0, -1, "PartID", partID)
    End Sub

    Public Sub FillPageByPartID(ByVal dataSet As DataSet, ByVal partID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Paging values go through as given. For example, (ds, id, 20, 10) reaches FillRows as 20
        ' and 10.
        FillRows(dataSet, startRow, maxRows, "PartID", partID)
    End Sub

    Public Function GetRecordCountByPartID(ByVal partID As Object) As Integer
        ' Applies the same PartID filter as the two PartID fills.
        Return CountRows("PartID", partID)
    End Function

End Class
