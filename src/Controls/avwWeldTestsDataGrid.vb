Namespace Controls
''' <summary>
''' The rows of the avwWeldTests data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwWeldTestsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngWeldID() As Long
    Public Property ParameterlngTestID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwWeldTestsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwWeldTestsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwWeldTestsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngWeldID, ParameterlngTestID)
        Else
            provider.FillPage(dataSet, ParameterlngWeldID, ParameterlngTestID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
