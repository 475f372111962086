Namespace Controls
''' <summary>
''' The rows of the avwParts data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwPartsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' An unset part number is the empty string and an unset category ID is 0, and both are passed
    ''' unchanged to either provider call.
    ''' </summary>
    Public Property ParameterstrPartNumber() As String = ""
    Public Property ParameterlngCategoryID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwPartsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwPartsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwPartsDataProvider()
        ' A maxRows under zero loads every row with Fill, while zero or more pages through
        ' FillPage with the caller's startRow and maxRows.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrPartNumber, ParameterlngCategoryID)
        Else
            provider.FillPage(dataSet, ParameterstrPartNumber, ParameterlngCategoryID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
