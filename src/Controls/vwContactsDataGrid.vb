Namespace Controls
''' <summary>
''' The rows of the vwContacts data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwContactsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Starts as an empty string, as do the first-name and last-name filters below.
    ''' </summary>
    Public Property ParameterstrCode() As String = ""
    Public Property ParameterstrFirstName() As String = ""
    Public Property ParameterstrLastName() As String = ""

    ''' <summary>
    ''' Returns a new vwContacts data set each time, the type that FillDataSet's provider fills.
    ''' </summary>
    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwContactsDataSet()
    End Function

    ''' <summary>
    ''' With maxRows -1, all matching contacts load through Fill. With startRow 40 and maxRows 20,
    ''' FillPage receives 40 and 20 after the three filters.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwContactsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwContactsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrCode, ParameterstrFirstName, ParameterstrLastName)
        Else
            provider.FillPage(dataSet, ParameterstrCode, ParameterstrFirstName, ParameterstrLastName, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
