Namespace Controls
''' <summary>
''' The rows of the avwOrderGetID data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwOrderGetIDDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Both filters default to the empty string, so a grid whose properties were never set passes
    ''' two empty strings rather than Nothing.
    ''' </summary>
    Public Property ParameterstrNumber() As String = ""
    Public Property ParameterstrDescription() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwOrderGetIDDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwOrderGetIDDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwOrderGetIDDataProvider()
        ' A negative maxRows loads all rows via Fill; otherwise FillPage gets the number and
        ' description followed by startRow and maxRows exactly as received.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrNumber, ParameterstrDescription)
        Else
            provider.FillPage(dataSet, ParameterstrNumber, ParameterstrDescription, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
