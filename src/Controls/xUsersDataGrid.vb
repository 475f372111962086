Namespace Controls
''' <summary>
''' The xUsers records: all of them, or for FillMethod "FillByPrivilegeID" those with the key held
''' in the FillBy property of that method.
''' </summary>
Public Class xUsersDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property FillByPrivilegeIDPrivilegeID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.xUsersDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.xUsersDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetxUsersDataAdapter()
        Select Case FillMethod
            Case "FillByPrivilegeID"
                If maxRows < 0 Then
                    adapter.FillByPrivilegeID(dataSet, FillByPrivilegeIDPrivilegeID)
                Else
                    adapter.FillPageByPrivilegeID(dataSet, FillByPrivilegeIDPrivilegeID, startRow, maxRows)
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
