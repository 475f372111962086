Namespace Controls
''' <summary>
''' The aQuoteMaterials records: all of them, or for FillMethod "FillByJobSectionID", "FillByPartID"
''' those with the key held in the FillBy property of that method.
''' </summary>
Public Class aQuoteMaterialsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Job section key, read only when FillMethod is "FillByJobSectionID"; an unset value passes 0.
    ''' </summary>
    Public Property FillByJobSectionIDJobSectionID() As Long
    ''' <summary>
    ''' Part key, read only when FillMethod is "FillByPartID".
    ''' </summary>
    Public Property FillByPartIDPartID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aQuoteMaterialsDataSet()
    End Function

    ''' <summary>
    ''' FillMethod selects a job section filter, a part filter or no filter. Inside each branch,
    ''' maxRows below 0 loads every matching row, and 0 or above passes startRow and maxRows to the
    ''' paged call.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The factory supplies the adapter on every fill; no reference is kept here.
        Dim adapter As ValtatiaGeneric.aQuoteMaterialsDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaQuoteMaterialsDataAdapter()
        Select Case FillMethod
            Case "FillByJobSectionID"
                If maxRows < 0 Then
                    ' For example, FillByJobSectionIDJobSectionID 8 with maxRows -1 calls
                    ' FillByJobSectionID(dataSet, 8), and startRow is unused.
                    adapter.FillByJobSectionID(dataSet, FillByJobSectionIDJobSectionID)
                Else
                    adapter.FillPageByJobSectionID(dataSet, FillByJobSectionIDJobSectionID, startRow, maxRows)
                End If
            Case "FillByPartID"
                If maxRows < 0 Then
                    adapter.FillByPartID(dataSet, FillByPartIDPartID)
                Else
                    adapter.FillPageByPartID(dataSet, FillByPartIDPartID, startRow, maxRows)
                End If
            ' Any other FillMethod, including an empty one, loads unfiltered.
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
