Namespace Controls
''' <summary>
''' The rows of the avwQuoteCheck data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwQuoteCheckDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngSectionID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwQuoteCheckDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwQuoteCheckDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwQuoteCheckDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngSectionID)
        Else
            provider.FillPage(dataSet, ParameterlngSectionID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
