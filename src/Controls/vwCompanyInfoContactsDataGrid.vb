Namespace Controls
''' <summary>
''' The rows of the vwCompanyInfoContacts data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class vwCompanyInfoContactsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Integer, defaulting to 0 when unset, and sent first in both calls.
    ''' </summary>
    Public Property ParameterintCompanyID() As Integer
    ''' <summary>
    ''' Sent second; an unset value is False.
    ''' </summary>
    Public Property ParameterblnActive() As Boolean

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwCompanyInfoContactsDataSet()
    End Function

    ''' <summary>
    ''' Both values are read when the fill runs, so they must be set before it; a change made later
    ''' shows only on the next fill.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwCompanyInfoContactsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwCompanyInfoContactsDataProvider()
        ' Only a negative maxRows skips paging.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterintCompanyID, ParameterblnActive)
        Else
            provider.FillPage(dataSet, ParameterintCompanyID, ParameterblnActive, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
