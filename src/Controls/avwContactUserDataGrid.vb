Namespace Controls
''' <summary>
''' The rows of the avwContactUser data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwContactUserDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngUserID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwContactUserDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwContactUserDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwContactUserDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngUserID)
        Else
            provider.FillPage(dataSet, ParameterlngUserID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
