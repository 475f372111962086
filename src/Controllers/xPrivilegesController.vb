Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xPrivilegesController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Held in State under "InstanceDataSet", not in a field, so the getter, the setter and
    ''' DoUpdate all see the instance stored there last.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.xPrivilegesDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.xPrivilegesDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property xPrivilegesWorkItem() As xPrivilegesWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Gets a new adapter from the factory on each call and writes back the pending changes of
        ' the data set held in State.
        ValtatiaGeneric.DataAdapterFactory.GetxPrivilegesDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property xPrivilegesFormDefinition() As FormDefinition
        Get
            Return xPrivilegesWorkItem.xPrivileges
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewxUsers(ByVal row As DataRow)
        Dim wit As xUsersWorkItem = WorkItem.Items.AddNew(Of xUsersWorkItem)()
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        ' The child is terminated once Show returns and before Activate, so this work item is
        ' activated again only after the user form is ended.
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewxUsers(ByVal row As DataRow)
        Dim wit As xUsersSelectionListWorkItem = WorkItem.Items.AddNew(Of xUsersSelectionListWorkItem)()
        ' The user list is filled by the method named "FillByPrivilegeID", with the key taken from
        ' row; the name is only a string, and nothing ShowModal returns is kept.
        wit.ShowModal(False, "FillByPrivilegeID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
