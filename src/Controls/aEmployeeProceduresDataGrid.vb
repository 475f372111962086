Namespace Controls
''' <summary>
''' The aEmployeeProcedures records: all of them, or for FillMethod "FillByContactID",
''' "FillByProcedureID" those with the key held in the FillBy property of that method.
''' </summary>
Public Class aEmployeeProceduresDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Read only when FillMethod is "FillByContactID"; the other branches ignore it, and if it is
    ''' never set it holds the Long default of 0.
    ''' </summary>
    Public Property FillByContactIDContactID() As Long
    ''' <summary>
    ''' Used only by the "FillByProcedureID" branch; left unset it is 0.
    ''' </summary>
    Public Property FillByProcedureIDProcedureID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aEmployeeProceduresDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aEmployeeProceduresDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaEmployeeProceduresDataAdapter()
        ' A FillMethod matching neither name falls through to Case Else, which loads without any
        ' key filter and ignores both key properties.
        Select Case FillMethod
            Case "FillByContactID"
                ' Each branch chooses by the sign of maxRows: for example, with
                ' "FillByProcedureID", maxRows -1 calls FillByProcedureID and maxRows 25 calls
                ' FillPageByProcedureID starting at startRow.
                If maxRows < 0 Then
                    adapter.FillByContactID(dataSet, FillByContactIDContactID)
                Else
                    adapter.FillPageByContactID(dataSet, FillByContactIDContactID, startRow, maxRows)
                End If
            Case "FillByProcedureID"
                If maxRows < 0 Then
                    adapter.FillByProcedureID(dataSet, FillByProcedureIDProcedureID)
                Else
                    adapter.FillPageByProcedureID(dataSet, FillByProcedureIDProcedureID, startRow, maxRows)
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
