Namespace Controls
''' <summary>
''' The rows of the avwNDTRequest data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwNDTRequestDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngWeldID() As Long
    ''' <summary>
    ''' Both Boolean parameters default to False, so an unset grid sends False for the complete and
    ''' cancelled flags next to weld and job IDs of 0.
    ''' </summary>
    Public Property ParameterblnIsComplete() As Boolean
    Public Property ParameterblnIsCancelled() As Boolean
    Public Property ParameterlngJobID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwNDTRequestDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwNDTRequestDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwNDTRequestDataProvider()
        ' Fill and FillPage receive the four values in the same order (weld ID, complete flag,
        ' cancelled flag, job ID), so any change to the property list must keep both calls in
        ' step.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngWeldID, ParameterblnIsComplete, ParameterblnIsCancelled, ParameterlngJobID)
        Else
            provider.FillPage(dataSet, ParameterlngWeldID, ParameterblnIsComplete, ParameterblnIsCancelled, ParameterlngJobID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
