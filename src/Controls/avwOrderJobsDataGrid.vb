Namespace Controls
''' <summary>
''' The rows of the avwOrderJobs data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwOrderJobsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngOrderID() As Long
    Public Property ParameterlngJobID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwOrderJobsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwOrderJobsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwOrderJobsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngOrderID, ParameterlngJobID)
        Else
            provider.FillPage(dataSet, ParameterlngOrderID, ParameterlngJobID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
