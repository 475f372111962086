Namespace Controls
''' <summary>
''' The xPostcodes records, a page at a time while FillByPage is on.
''' </summary>
Public Class xPostcodesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.xPostcodesDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.xPostcodesDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetxPostcodesDataAdapter()
        If maxRows < 0 Then
            adapter.Fill(dataSet)
        Else
            adapter.FillPage(dataSet, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
