Namespace Controls
''' <summary>
''' The xContacts records: all of them, or for FillMethod "FillByDepartmentID",
''' "FillBySalutationID", "FillByCompanyID" those with the key held in the FillBy property of that
''' method.
''' </summary>
Public Class xContactsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Only one of these three keys is used per fill, the one whose method FillMethod names; each
    ''' defaults to 0.
    ''' </summary>
    Public Property FillByDepartmentIDDepartmentID() As Long
    Public Property FillBySalutationIDSalutationID() As Long
    Public Property FillByCompanyIDCompanyID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.xContactsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.xContactsDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetxContactsDataAdapter()
        ' FillMethod "FillBySalutationID" with FillBySalutationIDSalutationID = 4 and maxRows 15
        ' calls FillPageBySalutationID(dataSet, 4, startRow, 15). The department and company keys
        ' are then ignored.
        Select Case FillMethod
            Case "FillByDepartmentID"
                ' A negative maxRows takes the unpaged call, which drops startRow.
                If maxRows < 0 Then
                    adapter.FillByDepartmentID(dataSet, FillByDepartmentIDDepartmentID)
                Else
                    adapter.FillPageByDepartmentID(dataSet, FillByDepartmentIDDepartmentID, startRow, maxRows)
                End If
            Case "FillBySalutationID"
                If maxRows < 0 Then
                    adapter.FillBySalutationID(dataSet, FillBySalutationIDSalutationID)
                Else
                    adapter.FillPageBySalutationID(dataSet, FillBySalutationIDSalutationID, startRow, maxRows)
                End If
            ' Filtering by company and department together is not possible here, since Select Case
            ' runs a single branch.
            Case "FillByCompanyID"
                If maxRows < 0 Then
                    adapter.FillByCompanyID(dataSet, FillByCompanyIDCompanyID)
                Else
                    adapter.FillPageByCompanyID(dataSet, FillByCompanyIDCompanyID, startRow, maxRows)
                End If
            ' Any FillMethod not listed, including Nothing or an empty string, loads all contacts
            ' without a key.
            Case Else
                If maxRows < 0 Then
                    adapter.Fill(dataSet)
                Else
                    ' Paging still applies to the unfiltered load when maxRows is zero or more.
                    adapter.FillPage(dataSet, startRow, maxRows)
                End If
        End Select
    End Sub
End Class
End Namespace
