Namespace Controls
''' <summary>
''' The rows of the avwQuoteMaterials data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwQuoteMaterialsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngJobSectionID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwQuoteMaterialsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwQuoteMaterialsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwQuoteMaterialsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngJobSectionID)
        Else
            provider.FillPage(dataSet, ParameterlngJobSectionID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
