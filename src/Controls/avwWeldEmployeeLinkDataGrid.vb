Namespace Controls
''' <summary>
''' The rows of the avwWeldEmployeeLink data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwWeldEmployeeLinkDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngWeldID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwWeldEmployeeLinkDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwWeldEmployeeLinkDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwWeldEmployeeLinkDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngWeldID)
        Else
            provider.FillPage(dataSet, ParameterlngWeldID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
