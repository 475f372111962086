Namespace Controls
''' <summary>
''' The xCompanies records: all of them, or for FillMethod "FillByCompanyTypeID" those with the key
''' held in the FillBy property of that method.
''' </summary>
Public Class xCompaniesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Used only under FillMethod "FillByCompanyTypeID"; it defaults to 0 and has no effect for any
    ''' other method.
    ''' </summary>
    Public Property FillByCompanyTypeIDCompanyTypeID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.xCompaniesDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.xCompaniesDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetxCompaniesDataAdapter()
        ' With FillMethod "FillByCompanyTypeID", key 2 and maxRows -1, the call is
        ' FillByCompanyTypeID(dataSet, 2). A label that differs in spelling falls through to Case
        ' Else.
        Select Case FillMethod
            Case "FillByCompanyTypeID"
                If maxRows < 0 Then
                    adapter.FillByCompanyTypeID(dataSet, FillByCompanyTypeIDCompanyTypeID)
                Else
                    adapter.FillPageByCompanyTypeID(dataSet, FillByCompanyTypeIDCompanyTypeID, startRow, maxRows)
                End If
            ' The unfiltered branch also serves an unset FillMethod, loading all companies, paged
            ' or not according to maxRows.
            Case Else
                If maxRows < 0 Then
                    adapter.Fill(dataSet)
                Else
                    adapter.FillPage(dataSet, startRow, maxRows)
                End If
        End Select
    End Sub
End Class
End Namespace
