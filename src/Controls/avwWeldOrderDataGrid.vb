Namespace Controls
''' <summary>
''' The rows of the avwWeldOrder data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwWeldOrderDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngSpoolID() As Long
    Public Property ParameterlngWeldID() As Long
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, unlike the two Long IDs, which start at 0.
    ''' </summary>
    Public Property ParameterstrWeldNumber() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwWeldOrderDataSet()
    End Function

    ''' <summary>
    ''' Each fill asks the factory for a provider and reads the three properties at that moment, so
    ''' they must be set before the grid fills.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwWeldOrderDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwWeldOrderDataProvider()
        ' A maxRows of -1 takes Fill; 0 or above takes FillPage.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngSpoolID, ParameterlngWeldID, ParameterstrWeldNumber)
        Else
            provider.FillPage(dataSet, ParameterlngSpoolID, ParameterlngWeldID, ParameterstrWeldNumber, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
