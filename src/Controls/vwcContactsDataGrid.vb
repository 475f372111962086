Namespace Controls
''' <summary>
''' The rows of the vwcContacts data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwcContactsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterintCompanyID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwcContactsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwcContactsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwcContactsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterintCompanyID)
        Else
            provider.FillPage(dataSet, ParameterintCompanyID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
