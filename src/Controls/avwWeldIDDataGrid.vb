Namespace Controls
''' <summary>
''' The rows of the avwWeldID data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwWeldIDDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngSpoolID() As Long
    Public Property ParameterstrWeldNumber() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwWeldIDDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwWeldIDDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwWeldIDDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngSpoolID, ParameterstrWeldNumber)
        Else
            provider.FillPage(dataSet, ParameterlngSpoolID, ParameterstrWeldNumber, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
