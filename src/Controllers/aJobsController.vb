Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Form controller for job records, the parent of many child forms. Like the other controllers, it
''' stores the DataSet in State and saves it through its adapter. It also offers lookups for
''' construction codes, materials, companies and statuses. For each child kind there is a New method
''' that opens a linked add form and a View method that opens that child's list filled by the job
''' row.
''' </summary>
Public Class aJobsController
    Inherits FormControllerBase

#Region "DataSet Property"
    ''' <summary>
    ''' Getter and setter share the "InstanceDataSet" State key. Whatever is assigned here is
    ''' exactly what DoUpdate later saves.
    ''' </summary>
    Public Property DataSet() As ValtatiaGeneric.aJobsDataSet
        Get
            Return State("InstanceDataSet")
        End Get
        Set(ByVal Value As ValtatiaGeneric.aJobsDataSet)
            State("InstanceDataSet") = Value
        End Set
    End Property
#End Region
#Region "WorkItem Property"
    Public ReadOnly Property aJobsWorkItem() As aJobsWorkItem
        Get
            ' Returns the inherited WorkItem typed as the jobs work item.
            Return WorkItem
        End Get
    End Property
#End Region
    Public Overrides Sub DoUpdate()
        ' As an override, this runs when the base class calls it, handing the whole State DataSet
        ' to a fresh jobs adapter.
        ValtatiaGeneric.DataAdapterFactory.GetaJobsDataAdapter().Update(DataSet)
    End Sub
#Region "FormDefinition Property"
    Public ReadOnly Property aJobsFormDefinition() As FormDefinition
        Get
            ' Reads the jobs form definition from the work item.
            Return aJobsWorkItem.aJobs
        End Get
    End Property
#End Region
#Region "ForeignKey Functions"
    ' The selection list is modal; the row chosen in it is kept before Terminate and given back
    ' (Nothing when the list is closed without a choice).
    Public Function SelectaConstructionCodesConstructionCodeID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        Dim wit As aConstructionCodesSelectionListWorkItem = WorkItem.Items.AddNew(Of aConstructionCodesSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        ' The picker is terminated before this work item is activated, so the job form's work item
        ' is active again when the choice returns.
        WorkItem.Activate()
        Return row
    End Function

    ' Shows the referenced record, read by the key the current row holds, and gives it back when
    ' the dialog closes with OK.
    Public Function ShowaConstructionCodesConstructionCodeID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aConstructionCodesWorkItem = WorkItem.Items.AddNew(Of aConstructionCodesWorkItem)()
        ' ConstructionCodeID in fillByRow is the key the viewer's DataSet is filled by, so the row
        ' must carry that column.
        ValtatiaGeneric.DataAdapterFactory.GetaConstructionCodesDataAdapter().Fill(wit.DataSet, fillByRow("ConstructionCodeID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            ' Rows(0) relies on the fill having loaded the construction code for that key.
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function SelectaMaterialsMaterialID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        ' The material picker follows the same flow as the construction-code one.
        Dim wit As aMaterialsSelectionListWorkItem = WorkItem.Items.AddNew(Of aMaterialsSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowaMaterialsMaterialID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As aMaterialsWorkItem = WorkItem.Items.AddNew(Of aMaterialsWorkItem)()
        ' The material viewer is filled by the MaterialID column of the current row.
        ValtatiaGeneric.DataAdapterFactory.GetaMaterialsDataAdapter().Fill(wit.DataSet, fillByRow("MaterialID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            ' The first root row is returned only when the dialog ends with OK.
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function SelectxCompaniesCompanyID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        ' The company picker is the same modal list pattern, with its row captured before
        ' Terminate.
        Dim wit As xCompaniesSelectionListWorkItem = WorkItem.Items.AddNew(Of xCompaniesSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowxCompaniesCompanyID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xCompaniesWorkItem = WorkItem.Items.AddNew(Of xCompaniesWorkItem)()
        ' The company viewer is filled by the CompanyID taken from the current row.
        ValtatiaGeneric.DataAdapterFactory.GetxCompaniesDataAdapter().Fill(wit.DataSet, fillByRow("CompanyID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function SelectxStatusStatusID(ByVal fillMethod As String, ByVal fillByRow As DataRow) As DataRow
        ' The status picker uses the same pattern again.
        Dim wit As xStatusSelectionListWorkItem = WorkItem.Items.AddNew(Of xStatusSelectionListWorkItem)()
        Dim row As DataRow = wit.ShowModal(True, fillMethod, fillByRow)
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function

    Public Function ShowxStatusStatusID(ByVal fillByRow As DataRow) As DataRow
        Dim wit As xStatusWorkItem = WorkItem.Items.AddNew(Of xStatusWorkItem)()
        ' The status viewer is filled by the StatusID in the current row, then shown as a
        ' ViewDialog.
        ValtatiaGeneric.DataAdapterFactory.GetxStatusDataAdapter().Fill(wit.DataSet, fillByRow("StatusID"))
        Dim row As DataRow = Nothing
        If wit.RootForm.Show(DeklaritMode.ViewDialog, fillByRow, False) = DialogResult.OK Then
            row = DataSetUtil.GetRootTable(wit.DataSet).Rows(0)
        End If
        wit.Terminate()
        WorkItem.Activate()
        Return row
    End Function
#End Region
#Region "ChildForm Functions"
    ' New opens the child form linked to row; View lists the children of row.
    Public Sub NewaClientSupply(ByVal row As DataRow)
        Dim wit As aClientSupplyWorkItem = WorkItem.Items.AddNew(Of aClientSupplyWorkItem)()
        ' AddNewLink mode hands the job row to the new client-supply form, so the new child starts
        ' tied to that job.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        ' Terminate runs as soon as Show returns, and Activate then gives this job work item back
        ' its active state.
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaClientSupply(ByVal row As DataRow)
        Dim wit As aClientSupplySelectionListWorkItem = WorkItem.Items.AddNew(Of aClientSupplySelectionListWorkItem)()
        ' The first argument is False, where the pickers pass True, and the returned row is
        ' discarded; the list is filled by "FillByJobID" using this job row.
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaHydroHours(ByVal row As DataRow)
        Dim wit As aHydroHoursWorkItem = WorkItem.Items.AddNew(Of aHydroHoursWorkItem)()
        ' Opens the hydro-hours add form linked to the job row.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaHydroHours(ByVal row As DataRow)
        Dim wit As aHydroHoursSelectionListWorkItem = WorkItem.Items.AddNew(Of aHydroHoursSelectionListWorkItem)()
        ' Lists the hydro hours of this job through the same "FillByJobID" fill.
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaHydroSummary(ByVal row As DataRow)
        Dim wit As aHydroSummaryWorkItem = WorkItem.Items.AddNew(Of aHydroSummaryWorkItem)()
        ' Opens the hydro-summary add form linked to the job.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaHydroSummary(ByVal row As DataRow)
        Dim wit As aHydroSummarySelectionListWorkItem = WorkItem.Items.AddNew(Of aHydroSummarySelectionListWorkItem)()
        ' Lists the hydro summaries filled by "FillByJobID" from this row.
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaJobParts(ByVal row As DataRow)
        Dim wit As aJobPartsWorkItem = WorkItem.Items.AddNew(Of aJobPartsWorkItem)()
        ' Opens the job-parts add form linked to the job row.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaJobParts(ByVal row As DataRow)
        Dim wit As aJobPartsSelectionListWorkItem = WorkItem.Items.AddNew(Of aJobPartsSelectionListWorkItem)()
        ' Lists the job parts filled by "FillByJobID".
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaJobTests(ByVal row As DataRow)
        Dim wit As aJobTestsWorkItem = WorkItem.Items.AddNew(Of aJobTestsWorkItem)()
        ' Opens the job-tests add form in AddNewLink mode with the job row.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaJobTests(ByVal row As DataRow)
        Dim wit As aJobTestsSelectionListWorkItem = WorkItem.Items.AddNew(Of aJobTestsSelectionListWorkItem)()
        ' Lists the job tests filled by this job row.
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaOrderJobs(ByVal row As DataRow)
        Dim wit As aOrderJobsWorkItem = WorkItem.Items.AddNew(Of aOrderJobsWorkItem)()
        ' Opens the order-jobs add form linked to this job.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaOrderJobs(ByVal row As DataRow)
        Dim wit As aOrderJobsSelectionListWorkItem = WorkItem.Items.AddNew(Of aOrderJobsSelectionListWorkItem)()
        ' Lists the order-job records filled by "FillByJobID".
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaQuoteMaterials(ByVal row As DataRow)
        Dim wit As aQuoteMaterialsWorkItem = WorkItem.Items.AddNew(Of aQuoteMaterialsWorkItem)()
        ' Opens the quote-materials add form linked to the job row.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaQuoteMaterials(ByVal row As DataRow)
        Dim wit As aQuoteMaterialsSelectionListWorkItem = WorkItem.Items.AddNew(Of aQuoteMaterialsSelectionListWorkItem)()
        ' Lists the quote materials for the job.
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaQuotePrices(ByVal row As DataRow)
        Dim wit As aQuotePricesWorkItem = WorkItem.Items.AddNew(Of aQuotePricesWorkItem)()
        ' Opens the quote-prices add form linked to this job.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaQuotePrices(ByVal row As DataRow)
        Dim wit As aQuotePricesSelectionListWorkItem = WorkItem.Items.AddNew(Of aQuotePricesSelectionListWorkItem)()
        ' Lists the quote prices filled by "FillByJobID".
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaQuoteSummary(ByVal row As DataRow)
        Dim wit As aQuoteSummaryWorkItem = WorkItem.Items.AddNew(Of aQuoteSummaryWorkItem)()
        ' Opens the quote-summary add form linked to the job.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaQuoteSummary(ByVal row As DataRow)
        Dim wit As aQuoteSummarySelectionListWorkItem = WorkItem.Items.AddNew(Of aQuoteSummarySelectionListWorkItem)()
        ' Lists the quote summaries for the job row.
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaQuotes(ByVal row As DataRow)
        Dim wit As aQuotesWorkItem = WorkItem.Items.AddNew(Of aQuotesWorkItem)()
        ' Opens the quotes add form linked to the job. The job-sections form opens the same quotes
        ' form with a section row.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaQuotes(ByVal row As DataRow)
        Dim wit As aQuotesSelectionListWorkItem = WorkItem.Items.AddNew(Of aQuotesSelectionListWorkItem)()
        ' Lists the quotes filled by "FillByJobID", unlike the job-sections list, which is filled
        ' by section.
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaSpools(ByVal row As DataRow)
        Dim wit As aSpoolsWorkItem = WorkItem.Items.AddNew(Of aSpoolsWorkItem)()
        ' Opens the spools add form linked to this job.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaSpools(ByVal row As DataRow)
        Dim wit As aSpoolsSelectionListWorkItem = WorkItem.Items.AddNew(Of aSpoolsSelectionListWorkItem)()
        ' Lists the spools for the job row.
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaTraceability(ByVal row As DataRow)
        Dim wit As aTraceabilityWorkItem = WorkItem.Items.AddNew(Of aTraceabilityWorkItem)()
        ' Opens the traceability add form linked to the job.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaTraceability(ByVal row As DataRow)
        Dim wit As aTraceabilitySelectionListWorkItem = WorkItem.Items.AddNew(Of aTraceabilitySelectionListWorkItem)()
        ' Lists the traceability records filled by this job row.
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaVariationMaterials(ByVal row As DataRow)
        Dim wit As aVariationMaterialsWorkItem = WorkItem.Items.AddNew(Of aVariationMaterialsWorkItem)()
        ' Opens the variation-materials add form linked to the job.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaVariationMaterials(ByVal row As DataRow)
        Dim wit As aVariationMaterialsSelectionListWorkItem = WorkItem.Items.AddNew(Of aVariationMaterialsSelectionListWorkItem)()
        ' Lists the variation materials for the job.
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaVariations(ByVal row As DataRow)
        Dim wit As aVariationsWorkItem = WorkItem.Items.AddNew(Of aVariationsWorkItem)()
        ' Opens the variations add form linked to this job.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaVariations(ByVal row As DataRow)
        Dim wit As aVariationsSelectionListWorkItem = WorkItem.Items.AddNew(Of aVariationsSelectionListWorkItem)()
        ' Lists the variations filled by "FillByJobID".
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaVariationsSummary(ByVal row As DataRow)
        Dim wit As aVariationsSummaryWorkItem = WorkItem.Items.AddNew(Of aVariationsSummaryWorkItem)()
        ' Opens the variations-summary add form linked to the job.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaVariationsSummary(ByVal row As DataRow)
        Dim wit As aVariationsSummarySelectionListWorkItem = WorkItem.Items.AddNew(Of aVariationsSummarySelectionListWorkItem)()
        ' Lists the variation summaries for the job row.
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaWorkHours(ByVal row As DataRow)
        Dim wit As aWorkHoursWorkItem = WorkItem.Items.AddNew(Of aWorkHoursWorkItem)()
        ' Opens the work-hours add form linked to this job.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaWorkHours(ByVal row As DataRow)
        Dim wit As aWorkHoursSelectionListWorkItem = WorkItem.Items.AddNew(Of aWorkHoursSelectionListWorkItem)()
        ' Lists the work hours filled by "FillByJobID".
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub NewaWorkSummary(ByVal row As DataRow)
        Dim wit As aWorkSummaryWorkItem = WorkItem.Items.AddNew(Of aWorkSummaryWorkItem)()
        ' Opens the work-summary add form linked to the job row.
        wit.RootForm.Show(DeklaritMode.AddNewLink, row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub

    Public Sub ViewaWorkSummary(ByVal row As DataRow)
        Dim wit As aWorkSummarySelectionListWorkItem = WorkItem.Items.AddNew(Of aWorkSummarySelectionListWorkItem)()
        ' Lists the work summaries for the job. As in every View method here, the work item is
        ' terminated and this one reactivated afterwards.
        wit.ShowModal(False, "FillByJobID", row)
        wit.Terminate()
        WorkItem.Activate()
    End Sub
#End Region

End Class
End Namespace
