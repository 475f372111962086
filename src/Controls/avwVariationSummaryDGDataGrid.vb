Namespace Controls
''' <summary>
''' The rows of the avwVariationSummaryDG data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwVariationSummaryDGDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Integer here; its default of 0 is passed on unchanged when it is never set.
    ''' </summary>
    Public Property ParameterlngJobID() As Integer
    Public Property ParameterintVariationNumber() As Integer

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwVariationSummaryDGDataSet()
    End Function

    ''' <summary>
    ''' The parameters are read when the fill runs, so set them first; a later change applies only
    ''' to the next fill.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwVariationSummaryDGDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwVariationSummaryDGDataProvider()
        ' A negative maxRows, such as -1, loads every matching row; 0 or more takes the paged
        ' call.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngJobID, ParameterintVariationNumber)
        Else
            provider.FillPage(dataSet, ParameterlngJobID, ParameterintVariationNumber, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
