Namespace Controls
''' <summary>
''' The aQuoteTemplates records, a page at a time while FillByPage is on.
''' </summary>
Public Class aQuoteTemplatesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Each call builds a new aQuoteTemplatesDataSet, which FillDataSet then loads.
    ''' </summary>
    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aQuoteTemplatesDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aQuoteTemplatesDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaQuoteTemplatesDataAdapter()
        ' Only a negative maxRows loads every record; zero or more takes the paged call with
        ' startRow and maxRows passed unchanged, so startRow 50 with maxRows 25 becomes
        ' FillPage(dataSet, 50, 25).
        If maxRows < 0 Then
            adapter.Fill(dataSet)
        Else
            adapter.FillPage(dataSet, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace
