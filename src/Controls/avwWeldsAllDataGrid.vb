Namespace Controls
''' <summary>
''' The rows of the avwWeldsAll data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwWeldsAllDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngSpoolID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwWeldsAllDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwWeldsAllDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwWeldsAllDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngSpoolID)
        Else
            provider.FillPage(dataSet, ParameterlngSpoolID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
