Imports System.Data

''' <summary>Reads the view avwNDTRequest: NDT requests by weld, state and job.</summary>
Public Class avwNDTRequestDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Four filters in this order: WeldID, the two Boolean state flags, then the job ID; each
        ' method passes its values in the same order.
        MyBase.New(New avwNDTRequestDataSet(), "avwNDTRequest", "WeldID", "NDTRequestIsComplete", "NDTRequestIsCancelled", "NDTRequestJobID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngWeldID As Long, ByVal blnIsComplete As Boolean, ByVal blnIsCancelled As Boolean, ByVal lngJobID As Long)
        ' Both flags are Boolean, not nullable, so every call supplies a value for each; Fill(ds,
        ' 3, False, False, 9) becomes FillQuery(ds, 0, -1, 3, False, False, 9).
        FillQuery(dataSet, 0, -1, lngWeldID, blnIsComplete, blnIsCancelled, lngJobID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngWeldID As Long, ByVal blnIsComplete As Boolean, ByVal blnIsCancelled As Boolean, ByVal lngJobID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The paging pair goes before the four filter values.
        FillQuery(dataSet, startRow, maxRows, lngWeldID, blnIsComplete, blnIsCancelled, lngJobID)
    End Sub

    Public Function GetRecordCount(ByVal lngWeldID As Long, ByVal blnIsComplete As Boolean, ByVal blnIsCancelled As Boolean, ByVal lngJobID As Long) As Integer
        ' Counts with the same four values that Fill takes.
        Return CountQuery(lngWeldID, blnIsComplete, blnIsCancelled, lngJobID)
    End Function

End Class
