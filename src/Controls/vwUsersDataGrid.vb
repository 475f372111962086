Namespace Controls
''' <summary>
''' The rows of the vwUsers data provider for the Parameter values (an empty value filters nothing).
''' </summary>
Public Class vwUsersDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' The name and description filters start as empty strings, never Nothing.
    ''' </summary>
    Public Property ParameterstrName() As String = ""
    Public Property ParameterstrDescription() As String = ""
    ''' <summary>
    ''' Defaults to False and is passed on every fill, since a Boolean cannot be left empty.
    ''' </summary>
    Public Property ParameterblnIsActive() As Boolean

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwUsersDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The provider comes from the factory on each call rather than being held by the grid.
        Dim provider As ValtatiaGeneric.vwUsersDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwUsersDataProvider()
        ' Only a negative maxRows loads everything; maxRows 0 still goes to FillPage.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrName, ParameterstrDescription, ParameterblnIsActive)
        Else
            provider.FillPage(dataSet, ParameterstrName, ParameterstrDescription, ParameterblnIsActive, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
