Namespace Controls
''' <summary>
''' The rows of the avwWelds data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwWeldsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngSpoolID() As Integer
    Public Property ParameterblnIsActive() As Boolean

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwWeldsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwWeldsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwWeldsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngSpoolID, ParameterblnIsActive)
        Else
            provider.FillPage(dataSet, ParameterlngSpoolID, ParameterblnIsActive, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
