Namespace Controls
''' <summary>
''' The rows of the avwWeldNumber data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwWeldNumberDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngSpoolID() As Long
    ''' <summary>
    ''' Starts as an empty string, so the provider gets that rather than Nothing unless a caller
    ''' assigns Nothing.
    ''' </summary>
    Public Property ParameterstrWeldNumber() As String = ""
    ''' <summary>
    ''' A Boolean that is never set sends False to the provider.
    ''' </summary>
    Public Property ParameterblnIsActive() As Boolean

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwWeldNumberDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwWeldNumberDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwWeldNumberDataProvider()
        ' A negative maxRows loads all rows in one Fill; 0 or higher pages, so startRow 20 with
        ' maxRows 10 passes exactly those two numbers to FillPage.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngSpoolID, ParameterstrWeldNumber, ParameterblnIsActive)
        Else
            provider.FillPage(dataSet, ParameterlngSpoolID, ParameterstrWeldNumber, ParameterblnIsActive, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
