Namespace Controls
''' <summary>
''' The rows of the avwPasses data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwPassesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrDescription() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwPassesDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwPassesDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwPassesDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrDescription)
        Else
            provider.FillPage(dataSet, ParameterstrDescription, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
