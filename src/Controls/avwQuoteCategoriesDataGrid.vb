Namespace Controls
''' <summary>
''' The rows of the avwQuoteCategories data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwQuoteCategoriesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngJobSectionID() As Long
    ''' <summary>
    ''' Declared as Decimal, unlike the two Long IDs, so the provider is handed a Decimal in this
    ''' position; it defaults to 0 like the others.
    ''' </summary>
    Public Property ParameterlngGroup() As Decimal
    Public Property ParameterlngSectionID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwQuoteCategoriesDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwQuoteCategoriesDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwQuoteCategoriesDataProvider()
        ' Fill and FillPage both take job section ID, ParameterlngGroup and section ID in that
        ' order; the paged call, chosen when maxRows is zero or more, appends startRow and
        ' maxRows.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngJobSectionID, ParameterlngGroup, ParameterlngSectionID)
        Else
            provider.FillPage(dataSet, ParameterlngJobSectionID, ParameterlngGroup, ParameterlngSectionID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
