Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for one order: saves its DataSet and, for each of four child kinds (jobs, parts,
''' suppliers, received orders), opens a new linked child form or a list of that order's children.
''' </summary>
Public Class aOrdersController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Stored in base State under InstanceDataSet rather than in a field.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.aOrdersDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aOrdersDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aOrdersWorkItem() As aOrdersWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Writes the state-held order DataSet through the order adapter from the factory.
        ValtatiaGeneric.DataAdapterFactory.GetaOrdersDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aOrdersFormDefinition() As FormDefinition
        Get
            Return aOrdersWorkItem.aOrders
        End Get
    End Property
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaOrderJobs(ByVal row As DataRow)
        Dim wit As aOrderJobsWorkItem = WorkItem.Items.AddNew(Of aOrderJobsWorkItem)()
        ' Opens the job form in AddNewLink mode, handing it the order row.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        ' Ended here and followed by Activate, the same teardown every New and View method in this
        ' class uses.
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaOrderJobs(ByVal row As DataRow)
        Dim wit As aOrderJobsSelectionListWorkItem = WorkItem.Items.AddNew(Of aOrderJobsSelectionListWorkItem)()
        ' Fills the jobs list through FillByOrderID from row, with False because no row is taken
        ' back.
        wit.ShowModal(False, "FillByOrderID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaOrderParts(ByVal row As DataRow)
        Dim wit As aOrderPartsWorkItem = WorkItem.Items.AddNew(Of aOrderPartsWorkItem)()
        ' Same AddNewLink flow for a part on this order.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaOrderParts(ByVal row As DataRow)
        Dim wit As aOrderPartsSelectionListWorkItem = WorkItem.Items.AddNew(Of aOrderPartsSelectionListWorkItem)()
        ' Parts list, also filled by FillByOrderID, so all four View lists use the same query name
        ' with the order row.
        wit.ShowModal(False, "FillByOrderID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaOrderSuppliers(ByVal row As DataRow)
        Dim wit As aOrderSuppliersWorkItem = WorkItem.Items.AddNew(Of aOrderSuppliersWorkItem)()
        ' AddNewLink for a supplier entry on this order.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaOrderSuppliers(ByVal row As DataRow)
        Dim wit As aOrderSuppliersSelectionListWorkItem = WorkItem.Items.AddNew(Of aOrderSuppliersSelectionListWorkItem)()
        wit.ShowModal(False, "FillByOrderID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaReceivedOrder(ByVal row As DataRow)
        Dim wit As aReceivedOrderWorkItem = WorkItem.Items.AddNew(Of aReceivedOrderWorkItem)()
        ' AddNewLink for a received-order entry tied to this order row.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaReceivedOrder(ByVal row As DataRow)
        Dim wit As aReceivedOrderSelectionListWorkItem = WorkItem.Items.AddNew(Of aReceivedOrderSelectionListWorkItem)()
        ' Return value ignored; only the list is shown.
        wit.ShowModal(False, "FillByOrderID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
