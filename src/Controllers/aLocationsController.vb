Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for one location. The edited data set is kept in the work item's State, DoUpdate
''' saves it through the locations adapter, and the two child functions open inventory forms tied to
''' a given location row.
''' </summary>
Public Class aLocationsController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.aLocationsDataSet
        Get
            ' The data set lives in State under "InstanceDataSet", so it stays with the work item
            ' rather than with this controller. The getter relies on implicit conversion of the
            ' stored value.
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aLocationsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aLocationsWorkItem() As aLocationsWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Writes the pending changes in DataSet through the locations adapter.
        ValtatiaGeneric.DataAdapterFactory.GetaLocationsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aLocationsFormDefinition() As FormDefinition
        Get
            Return aLocationsWorkItem.aLocations
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaInventory(ByVal row As DataRow)
        Dim wit As aInventoryWorkItem = WorkItem.Items.AddNew(Of aInventoryWorkItem)()
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaInventory(ByVal row As DataRow)
        Dim wit As aInventorySelectionListWorkItem = WorkItem.Items.AddNew(Of aInventorySelectionListWorkItem)()
        ' ShowModal returns only after the list closes. Terminate therefore ends a list that is
        ' already finished, and Activate gives focus back to this work item.
        wit.ShowModal(False, "FillByLocationID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
