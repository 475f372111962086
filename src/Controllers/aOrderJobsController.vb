Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for one order-job record, which refers to a job and an order; for each reference
''' it offers a modal pick list and a view dialog of the referenced row.
''' </summary>
Public Class aOrderJobsController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Held in base State under InstanceDataSet, so DoUpdate saves whichever instance was last set
    ''' here.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.aOrderJobsDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aOrderJobsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aOrderJobsWorkItem() As aOrderJobsWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetaOrderJobsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aOrderJobsFormDefinition() As FormDefinition
        Get
            Return aOrderJobsWorkItem.aOrderJobs
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectaJobsJobID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aJobsSelectionListWorkItem = WorkItem.Items.AddNew(Of aJobsSelectionListWorkItem)()
        ' True, unlike the False of the child views, because the chosen row is wanted here;
        ' fillMethod and fillByRow are forwarded unchanged.
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowaJobsJobID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aJobsWorkItem = WorkItem.Items.AddNew(Of aJobsWorkItem)()
        ' Fills the dialog's DataSet before showing it: for fillByRow("JobID") = 7 the job adapter
        ' loads job 7 into wit.DataSet.
        ValtatiaGeneric.DataAdapterFactory.GetaJobsDataAdapter().Fill(wit.DataSet, fillByRow("JobID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            ' Taken before Terminate, while wit.DataSet is still reachable; relies on the fill
            ' having found the job, since an empty root table makes Rows(0) throw.
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        ' Gives activation back to this controller's work item once the child has ended.
        WorkItem.Activate()
        Return row
    End Function

    Public Function SelectaOrdersOrderID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aOrdersSelectionListWorkItem = WorkItem.Items.AddNew(Of aOrdersSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowaOrdersOrderID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aOrdersWorkItem = WorkItem.Items.AddNew(Of aOrdersWorkItem)()
        ' Same lookup keyed by OrderID: a row with OrderID 12 loads order 12, and any dialog
        ' result but OK leaves the result Nothing.
        ValtatiaGeneric.DataAdapterFactory.GetaOrdersDataAdapter().Fill(wit.DataSet, fillByRow("OrderID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function
#End Region

End Class
End Namespace
