Namespace Controls
''' <summary>
''' The rows of the avwTests data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwTestsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrDescription() As String = ""
    Public Property ParameterstrType() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwTestsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwTestsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwTestsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrDescription, ParameterstrType)
        Else
            provider.FillPage(dataSet, ParameterstrDescription, ParameterstrType, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
