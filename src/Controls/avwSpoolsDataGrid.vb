Namespace Controls
''' <summary>
''' The rows of the avwSpools data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwSpoolsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' The job ID defaults to 0 and the number and drawing filters to empty strings, and all three
    ''' reach the provider in this order.
    ''' </summary>
    Public Property ParameterlngJobID() As Long
    Public Property ParameterstrNumber() As String = ""
    Public Property ParameterstrDrawing() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwSpoolsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwSpoolsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwSpoolsDataProvider()
        ' A negative maxRows takes the unpaged Fill; otherwise FillPage gets the same three
        ' filters with startRow and maxRows appended, so both paths filter alike.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngJobID, ParameterstrNumber, ParameterstrDrawing)
        Else
            provider.FillPage(dataSet, ParameterlngJobID, ParameterstrNumber, ParameterstrDrawing, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
