Namespace Controls
''' <summary>
''' The rows of the avwInventory data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwInventoryDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngPartID() As Long
    Public Property ParameterlngCategoryID() As Long
    ''' <summary>
    ''' Defaults to the empty string rather than Nothing, so the provider receives a String even
    ''' when no part number has been set, while the two Long parameters default to 0.
    ''' </summary>
    Public Property ParameterstrPartNumber() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwInventoryDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwInventoryDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwInventoryDataProvider()
        ' The provider is requested from the factory on every fill, and the same three values go
        ' to Fill or FillPage; the paged call differs only by also taking startRow and maxRows.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngPartID, ParameterlngCategoryID, ParameterstrPartNumber)
        Else
            provider.FillPage(dataSet, ParameterlngPartID, ParameterlngCategoryID, ParameterstrPartNumber, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
