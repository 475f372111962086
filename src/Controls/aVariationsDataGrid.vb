Namespace Controls
''' <summary>
''' The aVariations records: all of them, or for FillMethod "FillByVariationNumber",
''' "FillByChargeTypeID", "FillByJobID" those with the key held in the FillBy property of that
''' method.
''' </summary>
Public Class aVariationsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Held as an Integer, unlike the two Long keys below; read only for the
    ''' "FillByVariationNumber" method.
    ''' </summary>
    Public Property FillByVariationNumberVariationNumber() As Integer
    ''' <summary>
    ''' Read only when FillMethod is "FillByChargeTypeID".
    ''' </summary>
    Public Property FillByChargeTypeIDChargeTypeID() As Long
    ''' <summary>
    ''' Read only when FillMethod is "FillByJobID"; the keys are never combined, so one fill filters
    ''' on at most one of the three.
    ''' </summary>
    Public Property FillByJobIDJobID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aVariationsDataSet()
    End Function

    ''' <summary>
    ''' FillMethod is matched against three names, each with its own key property, and each branch
    ''' splits again on maxRows: a negative value loads all matches, zero or more loads one page
    ''' from startRow. So FillMethod "FillByJobID" with startRow 0 and maxRows 15 runs
    ''' FillPageByJobID(dataSet, FillByJobIDJobID, 0, 15).
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aVariationsDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaVariationsDataAdapter()
        Select Case FillMethod
            Case "FillByVariationNumber"
                If maxRows < 0 Then
                    adapter.FillByVariationNumber(dataSet, FillByVariationNumberVariationNumber)
                Else
                    adapter.FillPageByVariationNumber(dataSet, FillByVariationNumberVariationNumber, startRow, maxRows)
                End If
            Case "FillByChargeTypeID"
                If maxRows < 0 Then
                    adapter.FillByChargeTypeID(dataSet, FillByChargeTypeIDChargeTypeID)
                Else
                    adapter.FillPageByChargeTypeID(dataSet, FillByChargeTypeIDChargeTypeID, startRow, maxRows)
                End If
            Case "FillByJobID"
                If maxRows < 0 Then
                    adapter.FillByJobID(dataSet, FillByJobIDJobID)
                Else
                    adapter.FillPageByJobID(dataSet, FillByJobIDJobID, startRow, maxRows)
                End If
            ' Any other FillMethod value reaches these unfiltered queries.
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
