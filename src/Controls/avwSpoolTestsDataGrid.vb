Namespace Controls
''' <summary>
''' The rows of the avwSpoolTests data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwSpoolTestsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngSpoolID() As Long
    Public Property ParameterlngTestID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwSpoolTestsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwSpoolTestsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwSpoolTestsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngSpoolID, ParameterlngTestID)
        Else
            provider.FillPage(dataSet, ParameterlngSpoolID, ParameterlngTestID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
