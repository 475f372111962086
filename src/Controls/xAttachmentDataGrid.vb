Namespace Controls
''' <summary>
''' The xAttachment records: all of them, or for FillMethod "FillByAttachmentTypeID" those with the
''' key held in the FillBy property of that method.
''' </summary>
Public Class xAttachmentDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Read only when FillMethod is "FillByAttachmentTypeID"; it defaults to 0 and is ignored for
    ''' every other FillMethod.
    ''' </summary>
    Public Property FillByAttachmentTypeIDAttachmentTypeID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.xAttachmentDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.xAttachmentDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetxAttachmentDataAdapter()
        ' The label must match exactly. For example, FillMethod "FillByAttachmentTypeID" with key
        ' 3 and maxRows 10 calls FillPageByAttachmentTypeID(dataSet, 3, startRow, 10).
        Select Case FillMethod
            Case "FillByAttachmentTypeID"
                ' A negative maxRows skips paging and startRow.
                If maxRows < 0 Then
                    adapter.FillByAttachmentTypeID(dataSet, FillByAttachmentTypeIDAttachmentTypeID)
                Else
                    adapter.FillPageByAttachmentTypeID(dataSet, FillByAttachmentTypeIDAttachmentTypeID, startRow, maxRows)
                End If
            ' Any other value, Nothing or empty included, loads all attachments, paged only when
            ' maxRows is zero or more.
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
