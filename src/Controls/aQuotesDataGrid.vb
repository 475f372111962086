Namespace Controls
''' <summary>
''' The aQuotes records: all of them, or for FillMethod "FillByJobSectionID", "FillByQuoteSectionID"
''' those with the key held in the FillBy property of that method.
''' </summary>
Public Class aQuotesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Read only when FillMethod is "FillByJobSectionID"; if never set it holds the Long default 0,
    ''' which is still sent as the key.
    ''' </summary>
    Public Property FillByJobSectionIDJobSectionID() As Long
    ''' <summary>
    ''' Read only when FillMethod is "FillByQuoteSectionID"; the other FillBy property is ignored in
    ''' that case.
    ''' </summary>
    Public Property FillByQuoteSectionIDQuoteSectionID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aQuotesDataSet()
    End Function

    ''' <summary>
    ''' FillMethod chooses which adapter query runs, and the sign of maxRows chooses between the
    ''' whole result and one page; any FillMethod value other than the two names goes to the
    ''' unfiltered Fill or FillPage and ignores both FillBy properties.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aQuotesDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaQuotesDataAdapter()
        Select Case FillMethod
            Case "FillByJobSectionID"
                ' Zero is not negative, so maxRows 0 takes the paged call below.
                If maxRows < 0 Then
                    adapter.FillByJobSectionID(dataSet, FillByJobSectionIDJobSectionID)
                Else
                    adapter.FillPageByJobSectionID(dataSet, FillByJobSectionIDJobSectionID, startRow, maxRows)
                End If
            Case "FillByQuoteSectionID"
                If maxRows < 0 Then
                    adapter.FillByQuoteSectionID(dataSet, FillByQuoteSectionIDQuoteSectionID)
                Else
                    adapter.FillPageByQuoteSectionID(dataSet, FillByQuoteSectionIDQuoteSectionID, startRow, maxRows)
                End If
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
