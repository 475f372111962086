Namespace Controls
''' <summary>
''' The rows of the avwWeldType data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwWeldTypeDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrType() As String = ""
    ''' <summary>The designer of avwWeldTypeUserDataGrid sets this (to Nothing); nothing reads it.</summary>
    Public Property DataGrid() As Deklarit.Controls.DeklaritDataGrid

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwWeldTypeDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwWeldTypeDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwWeldTypeDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrType)
        Else
            provider.FillPage(dataSet, ParameterstrType, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
