Namespace Controls
''' <summary>
''' The aContactUserLnk records: all of them, or for FillMethod "FillByContactID", "FillByUserID"
''' those with the key held in the FillBy property of that method.
''' </summary>
Public Class aContactUserLnkDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Read only when FillMethod is "FillByContactID"; every other branch ignores it, and if it is
    ''' never set it holds the Long default of 0.
    ''' </summary>
    Public Property FillByContactIDContactID() As Long
    ''' <summary>
    ''' Used only by the "FillByUserID" branch; left unset it is 0.
    ''' </summary>
    Public Property FillByUserIDUserID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aContactUserLnkDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aContactUserLnkDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaContactUserLnkDataAdapter()
        ' Any FillMethod other than the two names goes to Case Else, which ignores both key
        ' properties and loads without a filter.
        Select Case FillMethod
            Case "FillByContactID"
                ' Every branch uses maxRows the same way: for example, with FillMethod
                ' "FillByUserID", maxRows -1 calls FillByUserID and maxRows 25 calls
                ' FillPageByUserID from startRow.
                If maxRows < 0 Then
                    adapter.FillByContactID(dataSet, FillByContactIDContactID)
                Else
                    adapter.FillPageByContactID(dataSet, FillByContactIDContactID, startRow, maxRows)
                End If
            Case "FillByUserID"
                If maxRows < 0 Then
                    adapter.FillByUserID(dataSet, FillByUserIDUserID)
                Else
                    adapter.FillPageByUserID(dataSet, FillByUserIDUserID, startRow, maxRows)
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
