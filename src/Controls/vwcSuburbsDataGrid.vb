Namespace Controls
''' <summary>
''' The rows of the vwcSuburbs data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwcSuburbsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrSuburb() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwcSuburbsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwcSuburbsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwcSuburbsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrSuburb)
        Else
            provider.FillPage(dataSet, ParameterstrSuburb, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
