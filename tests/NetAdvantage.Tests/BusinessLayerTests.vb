Imports System.Data
Imports System.Data.Common
Imports ValtatiaGeneric
Imports Xunit

''' <summary>
''' The business layer against the PostgreSQL database of App.config (loaded from Schema.sql):
''' users (xUsers) and the privilege (xPrivileges) each user refers to.
''' </summary>
Public Class BusinessLayerTests

    Private Shared Function NewPrivilege(ByVal description As String) As xPrivilegesDataSet
        Dim privileges As New xPrivilegesDataSet()
        privileges.xPrivileges.Rows.Add(Nothing, 1, description)
        DataAdapterFactory.GetxPrivilegesDataAdapter().Update(privileges)
        Return privileges
    End Function

    Private Shared Sub Delete(ByVal dataSet As DataSet, ByVal adapter As BusinessComponentDataAdapter)
        For Each row As DataRow In dataSet.Tables(0).Rows
            If row.RowState <> DataRowState.Detached Then row.Delete()
        Next
        adapter.Update(dataSet)
    End Sub

    <Fact>
    Public Sub UpdateInsertsUpdatesAndDeletesWithTheNewKeyReadBack()
        Dim privileges As xPrivilegesDataSet = NewPrivilege("round trip")
        Dim adapter As xUsersDataAdapter = DataAdapterFactory.GetxUsersDataAdapter()
        Try
            Dim users As New xUsersDataSet()
            Dim row As DataRow = users.xUsers.Rows.Add(Nothing, "ann", "secret", True, privileges.xPrivileges(0)("PrivilegeID"))
            Assert.True(CLng(row("UserID")) < 0)
            Assert.Equal(1, adapter.Update(users))
            Dim userID As Long = CLng(row("UserID"))
            Assert.True(userID > 0)

            row("UserName") = "anna"
            adapter.Update(users)
            Dim reread As New xUsersDataSet()
            adapter.Fill(reread, userID)
            Assert.Equal("anna", reread.xUsers(0)("UserName"))
            Assert.Equal(DataRowState.Unchanged, row.RowState)

            row.Delete()
            adapter.Update(users)
            reread = New xUsersDataSet()
            adapter.Fill(reread, userID)
            Assert.Equal(0, reread.xUsers.Count)
        Finally
            Delete(privileges, DataAdapterFactory.GetxPrivilegesDataAdapter())
        End Try
    End Sub

    <Fact>
    Public Sub FillByForeignKeyWholeAndByPage()
        Dim privileges As xPrivilegesDataSet = NewPrivilege("fill by")
        Dim privilegeID As Object = privileges.xPrivileges(0)("PrivilegeID")
        Dim adapter As xUsersDataAdapter = DataAdapterFactory.GetxUsersDataAdapter()
        Dim users As New xUsersDataSet()
        Try
            For Each name As String In New String() {"a", "b", "c"}
                users.xUsers.Rows.Add(Nothing, name, "", True, privilegeID)
            Next
            adapter.Update(users)

            Dim all As New xUsersDataSet()
            adapter.FillByPrivilegeID(all, privilegeID)
            Assert.Equal(3, all.xUsers.Count)
            Assert.Equal(3, adapter.GetRecordCountByPrivilegeID(privilegeID))

            Dim page As New xUsersDataSet()
            adapter.FillPageByPrivilegeID(page, privilegeID, 1, 1)
            Assert.Equal(1, page.xUsers.Count)
            Assert.Equal("b", page.xUsers(0)("UserName"))
        Finally
            Delete(users, adapter)
            Delete(privileges, DataAdapterFactory.GetxPrivilegesDataAdapter())
        End Try
    End Sub

    <Fact>
    Public Sub UpdateThatBreaksAForeignKeyReportsTheError()
        Dim privileges As xPrivilegesDataSet = NewPrivilege("referenced")
        Dim users As New xUsersDataSet()
        Dim adapter As xUsersDataAdapter = DataAdapterFactory.GetxUsersDataAdapter()
        Try
            users.xUsers.Rows.Add(Nothing, "bob", "", True, privileges.xPrivileges(0)("PrivilegeID"))
            adapter.Update(users)

            Dim orphan As New xUsersDataSet()
            orphan.xUsers.Rows.Add(Nothing, "orphan", "", True, -1)
            Assert.ThrowsAny(Of DbException)(Sub() adapter.Update(orphan))

            privileges.xPrivileges(0).Delete()
            Assert.ThrowsAny(Of DbException)(Sub() DataAdapterFactory.GetxPrivilegesDataAdapter().Update(privileges))
            privileges.RejectChanges()
        Finally
            Delete(users, adapter)
            Delete(privileges, DataAdapterFactory.GetxPrivilegesDataAdapter())
        End Try
    End Sub

End Class
