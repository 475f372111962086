Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for one part record: it looks up a measure unit and a part category through pick
''' lists or view dialogs, and opens four kinds of child records (inventory, job parts, order parts,
''' quote materials) either as new linked forms or as lists for the part.
''' </summary>
Public Class aPartsController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Kept in base State under InstanceDataSet; DoUpdate reads it back through this property.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.aPartsDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aPartsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aPartsWorkItem() As aPartsWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' Update gets the state-held part DataSet, passed to the parts adapter from the factory.
        ValtatiaGeneric.DataAdapterFactory.GetaPartsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aPartsFormDefinition() As FormDefinition
        Get
            Return aPartsWorkItem.aParts
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectaMeasureUnitsMeasureUnitID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aMeasureUnitsSelectionListWorkItem = WorkItem.Items.AddNew(Of aMeasureUnitsSelectionListWorkItem)()
        ' True so the list hands back the chosen unit row; fillMethod and fillByRow are forwarded
        ' unchanged.
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowaMeasureUnitsMeasureUnitID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aMeasureUnitsWorkItem = WorkItem.Items.AddNew(Of aMeasureUnitsWorkItem)()
        ' For fillByRow("MeasureUnitID") = 2 the unit adapter loads unit 2 into the dialog's
        ' DataSet before it is shown.
        ValtatiaGeneric.DataAdapterFactory.GetaMeasureUnitsDataAdapter().Fill(wit.DataSet, fillByRow("MeasureUnitID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            ' The first row of the root table is the loaded unit; this needs the fill to have
            ' found it, as Rows(0) on an empty table throws.
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        ' Ends the dialog work item on both the OK and non-OK paths before returning.
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function SelectaPartCategoriesPartCategoryID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aPartCategoriesSelectionListWorkItem = WorkItem.Items.AddNew(Of aPartCategoriesSelectionListWorkItem)()
        ' Category picker with the same modal, True-returning pattern.
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowaPartCategoriesPartCategoryID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aPartCategoriesWorkItem = WorkItem.Items.AddNew(Of aPartCategoriesWorkItem)()
        ' Keyed by PartCategoryID: a part with PartCategoryID 4 opens category 4.
        ValtatiaGeneric.DataAdapterFactory.GetaPartCategoriesDataAdapter().Fill(wit.DataSet, fillByRow("PartCategoryID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            ' A result other than OK keeps row at Nothing; OK returns the loaded category row.
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaInventory(ByVal row As DataRow)
        Dim wit As aInventoryWorkItem = WorkItem.Items.AddNew(Of aInventoryWorkItem)()
        ' AddNewLink mode with the part row, for an inventory entry.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        ' Activate brings this part work item back after the child ends.
        WorkItem.Activate()
    End Sub

    Public Sub ViewaInventory(ByVal row As DataRow)
        Dim wit As aInventorySelectionListWorkItem = WorkItem.Items.AddNew(Of aInventorySelectionListWorkItem)()
        ' All four View lists here fill through FillByPartID with the part row; False and the
        ' ignored return mean nothing is picked.
        wit.ShowModal(False, "FillByPartID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaJobParts(ByVal row As DataRow)
        Dim wit As aJobPartsWorkItem = WorkItem.Items.AddNew(Of aJobPartsWorkItem)()
        ' Same AddNewLink flow for a job-part entry on this part.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaJobParts(ByVal row As DataRow)
        Dim wit As aJobPartsSelectionListWorkItem = WorkItem.Items.AddNew(Of aJobPartsSelectionListWorkItem)()
        ' Job-part list for this part via FillByPartID.
        wit.ShowModal(False, "FillByPartID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaOrderParts(ByVal row As DataRow)
        Dim wit As aOrderPartsWorkItem = WorkItem.Items.AddNew(Of aOrderPartsWorkItem)()
        ' New order-part entry linked to this part row.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaOrderParts(ByVal row As DataRow)
        Dim wit As aOrderPartsSelectionListWorkItem = WorkItem.Items.AddNew(Of aOrderPartsSelectionListWorkItem)()
        ' Order-part list through FillByPartID from row.
        wit.ShowModal(False, "FillByPartID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaQuoteMaterials(ByVal row As DataRow)
        Dim wit As aQuoteMaterialsWorkItem = WorkItem.Items.AddNew(Of aQuoteMaterialsWorkItem)()
        ' New quote-material entry linked to this part row.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaQuoteMaterials(ByVal row As DataRow)
        Dim wit As aQuoteMaterialsSelectionListWorkItem = WorkItem.Items.AddNew(Of aQuoteMaterialsSelectionListWorkItem)()
        ' Quote-material list, filled by FillByPartID from row.
        wit.ShowModal(False, "FillByPartID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
