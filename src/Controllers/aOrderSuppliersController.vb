Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aOrderSuppliersController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.aOrderSuppliersDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aOrderSuppliersDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aOrderSuppliersWorkItem() As aOrderSuppliersWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetaOrderSuppliersDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aOrderSuppliersFormDefinition() As FormDefinition
        Get
            Return aOrderSuppliersWorkItem.aOrderSuppliers
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectaOrdersOrderID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aOrdersSelectionListWorkItem = WorkItem.Items.AddNew(Of aOrdersSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowaOrdersOrderID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aOrdersWorkItem = WorkItem.Items.AddNew(Of aOrdersWorkItem)()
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
