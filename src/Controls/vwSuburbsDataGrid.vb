Namespace Controls
''' <summary>
''' The rows of the vwSuburbs data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwSuburbsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrSuburb() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwSuburbsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwSuburbsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwSuburbsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrSuburb)
        Else
            provider.FillPage(dataSet, ParameterstrSuburb, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
