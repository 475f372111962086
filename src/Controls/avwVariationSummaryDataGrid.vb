Namespace Controls
''' <summary>
''' The rows of the avwVariationSummary data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwVariationSummaryDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Long here, unlike the Integer variation number beside it; both are sent to the provider in
    ''' the same order in each branch.
    ''' </summary>
    Public Property ParameterlngJobID() As Long
    Public Property ParameterintVariationNumber() As Integer

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwVariationSummaryDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The provider comes from the factory on every fill rather than being kept in a field.
        Dim provider As ValtatiaGeneric.avwVariationSummaryDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwVariationSummaryDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngJobID, ParameterintVariationNumber)
        Else
            ' Reached for a maxRows of 0 or more; startRow and maxRows pass through untouched.
            provider.FillPage(dataSet, ParameterlngJobID, ParameterintVariationNumber, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
