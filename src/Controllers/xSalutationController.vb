Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xSalutationController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Backed by State under "InstanceDataSet" rather than by a field, so the getter, the setter
    ''' and DoUpdate always share the instance stored there last.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.xSalutationDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.xSalutationDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property xSalutationWorkItem() As xSalutationWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Takes a fresh adapter per call and writes back the pending changes of the data set read
        ' from State.
        ValtatiaGeneric.DataAdapterFactory.GetxSalutationDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property xSalutationFormDefinition() As FormDefinition
        Get
            Return xSalutationWorkItem.xSalutation
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewxContacts(ByVal row As DataRow)
        Dim wit As xContactsWorkItem = WorkItem.Items.AddNew(Of xContactsWorkItem)()
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        ' Terminate runs after Show returns and before Activate, so the contact work item is ended
        ' before this one is activated again.
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewxContacts(ByVal row As DataRow)
        Dim wit As xContactsSelectionListWorkItem = WorkItem.Items.AddNew(Of xContactsSelectionListWorkItem)()
        ' "FillBySalutationID" names the list's fill method as a plain string, with row supplying
        ' the salutation key; a wrong name is not caught when compiling, and nothing ShowModal
        ' returns is used.
        wit.ShowModal(False, "FillBySalutationID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
