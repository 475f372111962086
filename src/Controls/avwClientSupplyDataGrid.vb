Namespace Controls
''' <summary>
''' The rows of the avwClientSupply data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwClientSupplyDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' A Long, passed first; if unset it is 0, and 0 is sent like any other value.
    ''' </summary>
    Public Property ParameterintJobID() As Long
    ''' <summary>
    ''' Passed second; each string parameter starts at its initializer rather than Nothing.
    ''' </summary>
    Public Property ParameterstrPartNumber() As String = ""
    Public Property ParameterstrPartDescription() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwClientSupplyDataSet()
    End Function

    ''' <summary>
    ''' All three parameters reach the provider in the same order in both branches; a negative
    ''' maxRows loads every row, otherwise FillPage gets startRow and maxRows after them.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwClientSupplyDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwClientSupplyDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterintJobID, ParameterstrPartNumber, ParameterstrPartDescription)
        Else
            provider.FillPage(dataSet, ParameterintJobID, ParameterstrPartNumber, ParameterstrPartDescription, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
