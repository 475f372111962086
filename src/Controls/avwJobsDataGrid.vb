Namespace Controls
''' <summary>
''' The rows of the avwJobs data provider for the Parameter values (an empty value filters nothing).
''' </summary>
Public Class avwJobsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' The two String filters start as empty strings and the status ID as 0, so an untouched grid
    ''' sends the provider an empty number, an empty description and 0.
    ''' </summary>
    Public Property ParameterstrJobNumber() As String = ""
    Public Property ParameterstrDescription() As String = ""
    Public Property ParameterlngStatusID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwJobsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwJobsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwJobsDataProvider()
        ' A maxRows below zero, for example -1, selects the unpaged Fill, and any other value,
        ' including 0, goes to FillPage with startRow and maxRows passed through as received.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrJobNumber, ParameterstrDescription, ParameterlngStatusID)
        Else
            provider.FillPage(dataSet, ParameterstrJobNumber, ParameterstrDescription, ParameterlngStatusID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
