Namespace Controls
''' <summary>
''' The rows of the avwQuoteMaterialCheck data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwQuoteMaterialCheckDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Both IDs default to 0 when unset and are sent to the provider as job section ID, then part
    ''' ID.
    ''' </summary>
    Public Property ParameterlngJobSectionID() As Long
    Public Property ParameterlngPartID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwQuoteMaterialCheckDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwQuoteMaterialCheckDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwQuoteMaterialCheckDataProvider()
        ' A negative maxRows such as -1 fetches all rows with Fill; a non-negative one, for
        ' example startRow 10 and maxRows 10, calls FillPage with 10 and 10.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngJobSectionID, ParameterlngPartID)
        Else
            provider.FillPage(dataSet, ParameterlngJobSectionID, ParameterlngPartID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
