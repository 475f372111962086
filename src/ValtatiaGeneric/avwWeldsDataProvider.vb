Imports System.Data

''' <summary>Reads the view avwWelds: the welds of a spool, active or all.</summary>
Public Class avwWeldsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Two filters, SpoolID then WeldIsActive. blnIsActive is passed second, so it goes with
        ' WeldIsActive by position.
        MyBase.New(New avwWeldsDataSet(), "avwWelds", "SpoolID", "WeldIsActive")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngSpoolID As Integer, ByVal blnIsActive As Boolean)
        ' Fill and GetRecordCount take the same spool ID and flag. Only FillPage adds the row
        ' window in place of start row 0 and max rows -1.
        FillQuery(dataSet, 0, -1, lngSpoolID, blnIsActive)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngSpoolID As Integer, ByVal blnIsActive As Boolean, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngSpoolID, blnIsActive)
    End Sub

    Public Function GetRecordCount(ByVal lngSpoolID As Integer, ByVal blnIsActive As Boolean) As Integer
        Return CountQuery(lngSpoolID, blnIsActive)
    End Function

End Class
