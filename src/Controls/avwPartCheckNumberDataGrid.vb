Namespace Controls
''' <summary>
''' The rows of the avwPartCheckNumber data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwPartCheckNumberDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrNumber() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwPartCheckNumberDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwPartCheckNumberDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwPartCheckNumberDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrNumber)
        Else
            provider.FillPage(dataSet, ParameterstrNumber, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
