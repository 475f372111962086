Namespace Controls
''' <summary>
''' The rows of the avwEquipment data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwEquipmentDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Starts at its initializer, so it is Nothing only if a caller assigns Nothing.
    ''' </summary>
    Public Property ParameterstrCode() As String = ""
    Public Property ParameterstrDescription() As String = ""
    ''' <summary>
    ''' A Boolean, so it is always sent as True or False and starts as False.
    ''' </summary>
    Public Property ParameterblnIsActive() As Boolean

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwEquipmentDataSet()
    End Function

    ''' <summary>
    ''' The three parameters go to the provider in code, description, active order; a negative
    ''' maxRows fetches all rows, zero or more fetches one page, so startRow 10 with maxRows 5 ends
    ''' the FillPage call with 10, 5.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwEquipmentDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwEquipmentDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrCode, ParameterstrDescription, ParameterblnIsActive)
        Else
            provider.FillPage(dataSet, ParameterstrCode, ParameterstrDescription, ParameterblnIsActive, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
