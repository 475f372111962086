Namespace Controls
''' <summary>
''' The rows of the avwJobTests data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwJobTestsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterintJobID() As Long
    Public Property ParameterintTestID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwJobTestsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwJobTestsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwJobTestsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterintJobID, ParameterintTestID)
        Else
            provider.FillPage(dataSet, ParameterintJobID, ParameterintTestID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
