Namespace Controls
''' <summary>
''' The rows of the avwWorkSummaryGetID data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwWorkSummaryGetIDDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngJobID() As Long
    ''' <summary>
    ''' Like the job ID, a Long that starts at 0 and is passed on as is when never set.
    ''' </summary>
    Public Property ParameterlngTypeID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        ' A fresh typed set on each call.
        Return New ValtatiaGeneric.avwWorkSummaryGetIDDataSet()
    End Function

    ''' <summary>
    ''' Both branches send the job ID, then the type ID; the paged one adds startRow and maxRows
    ''' after them.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwWorkSummaryGetIDDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwWorkSummaryGetIDDataProvider()
        ' Only a negative maxRows skips paging.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngJobID, ParameterlngTypeID)
        Else
            provider.FillPage(dataSet, ParameterlngJobID, ParameterlngTypeID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
