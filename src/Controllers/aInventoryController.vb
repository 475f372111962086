Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for inventory records. Its DataSet is kept in State and saved through the
''' inventory adapter. Location and part lookups run as temporary child work items, created with
''' AddNew and ended with Terminate before this work item is reactivated.
''' </summary>
Public Class aInventoryController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' A single State entry backs this property, so the getter only returns what was last assigned
    ''' under "InstanceDataSet".
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.aInventoryDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aInventoryDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aInventoryWorkItem() As aInventoryWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Called through the base class as an override; it writes the State-held DataSet using a
        ' fresh factory adapter.
        ValtatiaGeneric.DataAdapterFactory.GetaInventoryDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aInventoryFormDefinition() As FormDefinition
        Get
            ' Exposes the form definition held by the inventory work item.
            Return aInventoryWorkItem.aInventory
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectaLocationsLocationID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aLocationsSelectionListWorkItem = WorkItem.Items.AddNew(Of aLocationsSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        ' The picker's work item is ended before reactivating this one, so the inventory form's
        ' work item is active again when the row comes back.
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowaLocationsLocationID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aLocationsWorkItem = WorkItem.Items.AddNew(Of aLocationsWorkItem)()
        ' The LocationID column of fillByRow supplies the key that the viewer's DataSet is filled
        ' by.
        ValtatiaGeneric.DataAdapterFactory.GetaLocationsDataAdapter().Fill(wit.DataSet, fillByRow("LocationID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            ' Row 0 of the root table is taken, so the fill must have returned that location.
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function SelectaPartsPartID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        ' The part picker repeats the location picker's flow with the part selection list.
        Dim wit As aPartsSelectionListWorkItem = WorkItem.Items.AddNew(Of aPartsSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowaPartsPartID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aPartsWorkItem = WorkItem.Items.AddNew(Of aPartsWorkItem)()
        ' The part viewer is filled by the PartID column of the current row.
        ValtatiaGeneric.DataAdapterFactory.GetaPartsDataAdapter().Fill(wit.DataSet, fillByRow("PartID"))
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
