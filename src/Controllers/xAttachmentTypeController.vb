Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xAttachmentTypeController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.xAttachmentTypeDataSet
        Get
            ' The dataset lives in the controller's State under InstanceDataSet rather than in a
            ' field, so the getter, the setter and DoUpdate all see the same instance.
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.xAttachmentTypeDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property xAttachmentTypeWorkItem() As xAttachmentTypeWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Saves the changes held in that stored dataset through the xAttachmentType adapter.
        ValtatiaGeneric.DataAdapterFactory.GetxAttachmentTypeDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property xAttachmentTypeFormDefinition() As FormDefinition
        Get
            ' Comes from the owning work item, reached through the typed WorkItem property above.
            Return xAttachmentTypeWorkItem.xAttachmentType
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewxAttachment(ByVal row As DataRow)
        Dim wit As xAttachmentWorkItem = WorkItem.Items.AddNew(Of xAttachmentWorkItem)()
        ' AddNewLink mode gets row, so the new child starts linked to this parent; the work item
        ' is terminated only after Show returns.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewxAttachment(ByVal row As DataRow)
        Dim wit As xAttachmentSelectionListWorkItem = WorkItem.Items.AddNew(Of xAttachmentSelectionListWorkItem)()
        ' Lists the children of row through FillByAttachmentTypeID; the row ShowModal returns is
        ' not used here.
        wit.ShowModal(False, "FillByAttachmentTypeID", row)
        wit.Terminate()
        ' Returns activity to this controller's work item after the child work item has been
        ' terminated.
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
