Namespace Controls
''' <summary>
''' The rows of the avwOrders data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwOrdersDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Number and description default to empty strings and the completion flag to False, and all
    ''' three go to the provider in this declaration order.
    ''' </summary>
    Public Property ParameterstrNumber() As String = ""
    Public Property ParameterstrDescription() As String = ""
    Public Property ParameterblnComplete() As Boolean

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwOrdersDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The provider comes from the factory on each call and is held only in a local; a negative
        ' maxRows picks Fill, otherwise FillPage receives the same three filters plus startRow and
        ' maxRows.
        Dim provider As ValtatiaGeneric.avwOrdersDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwOrdersDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrNumber, ParameterstrDescription, ParameterblnComplete)
        Else
            provider.FillPage(dataSet, ParameterstrNumber, ParameterstrDescription, ParameterblnComplete, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
