Imports System.Data

''' <summary>
''' Reads the view avwWeldNumber: the welds of a spool with this weld number, to check whether the
''' number is taken.
''' </summary>
Public Class avwWeldNumberDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwWeldNumberDataSet(), "avwWeldNumber", "SpoolID", "WeldNumber", "WeldIsActive")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngSpoolID As Long, ByVal strWeldNumber As String, ByVal blnIsActive As Boolean)
        FillQuery(dataSet, 0, -1, lngSpoolID, strWeldNumber, blnIsActive)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngSpoolID As Long, ByVal strWeldNumber As String, ByVal blnIsActive As Boolean, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngSpoolID, strWeldNumber, blnIsActive)
    End Sub

    Public Function GetRecordCount(ByVal lngSpoolID As Long, ByVal strWeldNumber As String, ByVal blnIsActive As Boolean) As Integer
        Return CountQuery(lngSpoolID, strWeldNumber, blnIsActive)
    End Function

End Class
