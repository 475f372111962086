Imports System.Data

''' <summary>
''' Reads the view avwWeldEmployeeLink: the employees, processes and passes of a weld.
''' </summary>
Public Class avwWeldEmployeeLinkDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' One filter on WeldID; each method passes a single Long weld ID.
        MyBase.New(New avwWeldEmployeeLinkDataSet(), "avwWeldEmployeeLink", "WeldID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngWeldID As Long)
        ' Start row 0 and maxRows -1, where FillPage lets the caller choose.
        FillQuery(dataSet, 0, -1, lngWeldID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngWeldID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngWeldID)
    End Sub

    Public Function GetRecordCount(ByVal lngWeldID As Long) As Integer
        Return CountQuery(lngWeldID)
    End Function

End Class
