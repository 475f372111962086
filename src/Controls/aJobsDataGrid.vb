Namespace Controls
''' <summary>
''' The aJobs records: all of them, or for FillMethod "FillByCompanyID", "FillByMaterialID",
''' "FillByConstructionCodeID", "FillByStatusID" those with the key held in the FillBy property of
''' that method.
''' </summary>
Public Class aJobsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Key for FillMethod "FillByCompanyID".
    ''' </summary>
    Public Property FillByCompanyIDCompanyID() As Long
    ''' <summary>
    ''' Key for FillMethod "FillByMaterialID".
    ''' </summary>
    Public Property FillByMaterialIDMaterialID() As Long
    ''' <summary>
    ''' Key for FillMethod "FillByConstructionCodeID".
    ''' </summary>
    Public Property FillByConstructionCodeIDConstructionCodeID() As Long
    ''' <summary>
    ''' Key for FillMethod "FillByStatusID". Like the other three, it is read only while FillMethod
    ''' names its own method, so several keys can be set but only one filters at a time.
    ''' </summary>
    Public Property FillByStatusIDStatusID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aJobsDataSet()
    End Function

    ''' <summary>
    ''' Offers five routes chosen by FillMethod: four keyed and one unfiltered. Each is split by
    ''' maxRows, where a negative value loads every matching row and ignores startRow, and zero or
    ''' more passes startRow and maxRows to the matching page call.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aJobsDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaJobsDataAdapter()
        ' FillMethod must equal one of the four names below exactly to apply a filter, and filters
        ' never combine.
        Select Case FillMethod
            Case "FillByCompanyID"
                If maxRows < 0 Then
                    adapter.FillByCompanyID(dataSet, FillByCompanyIDCompanyID)
                Else
                    adapter.FillPageByCompanyID(dataSet, FillByCompanyIDCompanyID, startRow, maxRows)
                End If
            Case "FillByMaterialID"
                If maxRows < 0 Then
                    adapter.FillByMaterialID(dataSet, FillByMaterialIDMaterialID)
                Else
                    adapter.FillPageByMaterialID(dataSet, FillByMaterialIDMaterialID, startRow, maxRows)
                End If
            Case "FillByConstructionCodeID"
                If maxRows < 0 Then
                    adapter.FillByConstructionCodeID(dataSet, FillByConstructionCodeIDConstructionCodeID)
                Else
                    adapter.FillPageByConstructionCodeID(dataSet, FillByConstructionCodeIDConstructionCodeID, startRow, maxRows)
                End If
            Case "FillByStatusID"
                If maxRows < 0 Then
                    ' For example, FillByStatusIDStatusID 2 with maxRows -1 calls
                    ' FillByStatusID(dataSet, 2).
                    adapter.FillByStatusID(dataSet, FillByStatusIDStatusID)
                Else
                    adapter.FillPageByStatusID(dataSet, FillByStatusIDStatusID, startRow, maxRows)
                End If
            ' Any other FillMethod, including an empty one, loads the whole table or one page of
            ' it.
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
