Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for a quote-material record: it saves its data set through the quote-materials
''' adapter and resolves two references, job section and part, either through a modal pick list or
''' by opening the referenced record.
''' </summary>
Public Class aQuoteMaterialsController
    Inherits FormControllerBase

#Region "DataSet Property"
    Public Property DataSet() As ValtatiaGeneric.aQuoteMaterialsDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aQuoteMaterialsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aQuoteMaterialsWorkItem() As aQuoteMaterialsWorkItem
        Get
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ValtatiaGeneric.DataAdapterFactory.GetaQuoteMaterialsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aQuoteMaterialsFormDefinition() As FormDefinition
        Get
            Return aQuoteMaterialsWorkItem.aQuoteMaterials
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectaJobSectionsJobSectionID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        ' The list work item is created fresh for each call and terminated right after ShowModal
        ' returns, so no list is kept between calls.
        Dim wit As aJobSectionsSelectionListWorkItem = WorkItem.Items.AddNew(Of aJobSectionsSelectionListWorkItem)()
        ' fillMethod and fillByRow are passed through untouched, so the caller decides which fill
        ' the list uses.
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowaJobSectionsJobSectionID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aJobSectionsWorkItem = WorkItem.Items.AddNew(Of aJobSectionsWorkItem)()
        ' fillByRow must hold a "JobSectionID" column; its value fills the new work item's own
        ' data set before the form is shown.
        ValtatiaGeneric.DataAdapterFactory.GetaJobSectionsDataAdapter().Fill(wit.DataSet, fillByRow("JobSectionID"))
        Dim row As DataRow = Nothing
        ' The form opens in ViewDialog mode with False as the third argument; any result other
        ' than OK leaves row as Nothing.
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            ' The row is read from the work item's data set, not from fillByRow, so the caller
            ' gets the record as it was loaded above.
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        ' Terminate comes after the read on both paths, and Activate then hands control back to
        ' this controller's work item.
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ''' <summary>
    ''' Same pick-list pattern as the job-section select, using the parts selection list.
    ''' </summary>
    Public Function SelectaPartsPartID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aPartsSelectionListWorkItem = WorkItem.Items.AddNew(Of aPartsSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    ''' <summary>
    ''' Same as the job-section show, but keyed by the "PartID" column and filled through the parts
    ''' adapter.
    ''' </summary>
    Public Function ShowaPartsPartID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aPartsWorkItem = WorkItem.Items.AddNew(Of aPartsWorkItem)()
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
