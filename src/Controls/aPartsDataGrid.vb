Namespace Controls
''' <summary>
''' The aParts records: all of them, or for FillMethod "FillByMeasureUnitID", "FillByPartCategoryID"
''' those with the key held in the FillBy property of that method.
''' </summary>
Public Class aPartsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Measure unit key, used only when FillMethod is "FillByMeasureUnitID"; it defaults to 0.
    ''' </summary>
    Public Property FillByMeasureUnitIDMeasureUnitID() As Long
    ''' <summary>
    ''' Part category key, used only when FillMethod is "FillByPartCategoryID"; it defaults to 0.
    ''' </summary>
    Public Property FillByPartCategoryIDPartCategoryID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aPartsDataSet()
    End Function

    ''' <summary>
    ''' Picks a filter from FillMethod (measure unit, part category or none), then picks the form
    ''' from maxRows. A negative maxRows loads all matching rows without startRow, and zero or more
    ''' passes both paging values on.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aPartsDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaPartsDataAdapter()
        ' Only exact matches with the two strings below filter; any other value, including an
        ' empty one, falls to Case Else.
        Select Case FillMethod
            Case "FillByMeasureUnitID"
                If maxRows < 0 Then
                    adapter.FillByMeasureUnitID(dataSet, FillByMeasureUnitIDMeasureUnitID)
                Else
                    adapter.FillPageByMeasureUnitID(dataSet, FillByMeasureUnitIDMeasureUnitID, startRow, maxRows)
                End If
            Case "FillByPartCategoryID"
                If maxRows < 0 Then
                    adapter.FillByPartCategoryID(dataSet, FillByPartCategoryIDPartCategoryID)
                Else
                    ' For example, FillByPartCategoryIDPartCategoryID 4 with startRow 0 and
                    ' maxRows 50 gives FillPageByPartCategoryID(dataSet, 4, 0, 50).
                    adapter.FillPageByPartCategoryID(dataSet, FillByPartCategoryIDPartCategoryID, startRow, maxRows)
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
