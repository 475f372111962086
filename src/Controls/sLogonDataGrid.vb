Namespace Controls
''' <summary>
''' The rows of the sLogon data provider for the Parameter values (an empty value filters nothing).
''' </summary>
Public Class sLogonDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrName() As String = ""
    ''' <summary>
    ''' Starts as an empty string, as does the name; both reach the provider in the order declared.
    ''' </summary>
    Public Property ParameterstrPassword() As String = ""
    ''' <summary>
    ''' An unset value sends False.
    ''' </summary>
    Public Property ParameterblnIsActive() As Boolean

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.sLogonDataSet()
    End Function

    ''' <summary>
    ''' The three values are read at fill time and sent first, with startRow and maxRows appended
    ''' only in the paged branch.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.sLogonDataProvider = ValtatiaGeneric.DataAdapterFactory.GetsLogonDataProvider()
        ' A negative maxRows picks the unpaged Fill.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrName, ParameterstrPassword, ParameterblnIsActive)
        Else
            provider.FillPage(dataSet, ParameterstrName, ParameterstrPassword, ParameterblnIsActive, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
