Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Controller for a list of job rows. Fill loads the data for one job key. Each command handler
''' opens a related list filtered by the job in CurrentRow, and every handler follows the same
''' steps. It does nothing when no row is selected, looks the list up by a fixed id in the parent
''' work item, and creates it under that id only when the lookup finds nothing. It then shows the
''' list in the "main" workspace with the fill name "FillByJobID" and the row.
''' </summary>
Public Class aJobsWorkWithController
    Inherits WorkWithControllerBase(Of aJobsWorkItem, ValtatiaGeneric.aJobsDataSet)

    ''' <summary>
    ''' The base class calls this hook to load one record. The key is read from row under "JobID"
    ''' and passed to the job data adapter, which fills dataSet. The dictionary must hold that key;
    ''' with the standard Dictionary a missing key throws KeyNotFoundException instead of passing
    ''' Nothing.
    ''' </summary>
    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaJobsDataAdapter().Fill(dataSet, row("JobID"))
    End Sub

#Region "aClientSupply ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aClientSupply")> _
    Public Sub ShowaClientSupply(ByVal sender As Object, ByVal e As System.EventArgs)
        ' CurrentRow is the selected job. With no selection the command returns silently, because
        ' the child list would have no job key to filter by.
        If Not CurrentRow Is Nothing Then
            ' The lookup is made in WorkItem.Parent.Items, not in this work item. Get returns
            ' Nothing when no item has this id.
            Dim wit As aClientSupplyWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aClientSupplyWorkWithWorkItem)("ValtatiaGeneric.aClientSupplyFillByJobID")
            ' Worked case: the first click on job A finds nothing, so AddNew creates the list and
            ' Show fills it for A. A later click on job B gets that same instance back from Get,
            ' and Show runs again with B's row.
            If wit Is Nothing Then
                ' The id here must match the string passed to Get above. If the two differ, Get
                ' never finds the list and AddNew runs on every click.
                wit = WorkItem.Parent.Items.AddNew(Of aClientSupplyWorkWithWorkItem)("ValtatiaGeneric.aClientSupplyFillByJobID")
            End If
            ' "FillByJobID" names the fill the list performs, and CurrentRow supplies its key. The
            ' workspace is taken from this work item's Workspaces collection, while the list
            ' itself is owned by the parent.
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aHydroHours ShowChildForm Functions"
    ''' <summary>
    ''' The attribute routes the "aHydroHours" command here. The steps match the aClientSupply
    ''' handler; only the list type and its id differ.
    ''' </summary>
    <LocalCommandHandler("aHydroHours")> _
    Public Sub ShowaHydroHours(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aHydroHoursWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aHydroHoursWorkWithWorkItem)("ValtatiaGeneric.aHydroHoursFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aHydroHoursWorkWithWorkItem)("ValtatiaGeneric.aHydroHoursFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aHydroSummary ShowChildForm Functions"
    ''' <summary>
    ''' The summary list has its own id, so opening it never replaces the hours list. Both can sit
    ''' in the parent at once.
    ''' </summary>
    <LocalCommandHandler("aHydroSummary")> _
    Public Sub ShowaHydroSummary(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aHydroSummaryWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aHydroSummaryWorkWithWorkItem)("ValtatiaGeneric.aHydroSummaryFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aHydroSummaryWorkWithWorkItem)("ValtatiaGeneric.aHydroSummaryFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aJobParts ShowChildForm Functions"
    ''' <summary>
    ''' Parts list for the selected job. A click with no selected row does nothing, as in every
    ''' handler in this class.
    ''' </summary>
    <LocalCommandHandler("aJobParts")> _
    Public Sub ShowaJobParts(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aJobPartsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aJobPartsWorkWithWorkItem)("ValtatiaGeneric.aJobPartsFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aJobPartsWorkWithWorkItem)("ValtatiaGeneric.aJobPartsFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aJobTests ShowChildForm Functions"
    ''' <summary>
    ''' The list type and the id appear twice in this handler, in Get and in AddNew, and both copies
    ''' must change together.
    ''' </summary>
    <LocalCommandHandler("aJobTests")> _
    Public Sub ShowaJobTests(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aJobTestsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aJobTestsWorkWithWorkItem)("ValtatiaGeneric.aJobTestsFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aJobTestsWorkWithWorkItem)("ValtatiaGeneric.aJobTestsFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aOrderJobs ShowChildForm Functions"
    ''' <summary>
    ''' Order jobs are filtered through the same "FillByJobID" name as the other children, using the
    ''' key carried by CurrentRow.
    ''' </summary>
    <LocalCommandHandler("aOrderJobs")> _
    Public Sub ShowaOrderJobs(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aOrderJobsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aOrderJobsWorkWithWorkItem)("ValtatiaGeneric.aOrderJobsFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aOrderJobsWorkWithWorkItem)("ValtatiaGeneric.aOrderJobsFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aQuoteMaterials ShowChildForm Functions"
    ''' <summary>
    ''' Once created, this list is owned by the parent work item. Later clicks reuse it rather than
    ''' adding another.
    ''' </summary>
    <LocalCommandHandler("aQuoteMaterials")> _
    Public Sub ShowaQuoteMaterials(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aQuoteMaterialsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aQuoteMaterialsWorkWithWorkItem)("ValtatiaGeneric.aQuoteMaterialsFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aQuoteMaterialsWorkWithWorkItem)("ValtatiaGeneric.aQuoteMaterialsFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aQuotePrices ShowChildForm Functions"
    ''' <summary>
    ''' Show runs on every click, including when the list already exists. That is how a change of
    ''' selected job reaches it.
    ''' </summary>
    <LocalCommandHandler("aQuotePrices")> _
    Public Sub ShowaQuotePrices(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aQuotePricesWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aQuotePricesWorkWithWorkItem)("ValtatiaGeneric.aQuotePricesFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aQuotePricesWorkWithWorkItem)("ValtatiaGeneric.aQuotePricesFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aQuotes ShowChildForm Functions"
    ''' <summary>
    ''' The list is found again only through its id string. Renaming the id here without renaming it
    ''' in AddNew breaks the reuse.
    ''' </summary>
    <LocalCommandHandler("aQuotes")> _
    Public Sub ShowaQuotes(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aQuotesWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aQuotesWorkWithWorkItem)("ValtatiaGeneric.aQuotesFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aQuotesWorkWithWorkItem)("ValtatiaGeneric.aQuotesFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aQuoteSummary ShowChildForm Functions"
    ''' <summary>
    ''' Same steps as the quotes handler above, with its own summary id, so the two lists are kept
    ''' apart.
    ''' </summary>
    <LocalCommandHandler("aQuoteSummary")> _
    Public Sub ShowaQuoteSummary(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aQuoteSummaryWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aQuoteSummaryWorkWithWorkItem)("ValtatiaGeneric.aQuoteSummaryFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aQuoteSummaryWorkWithWorkItem)("ValtatiaGeneric.aQuoteSummaryFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aSpools ShowChildForm Functions"
    ''' <summary>
    ''' Spools list. Its id is derived the same way as the others: "ValtatiaGeneric." plus the list
    ''' name plus "FillByJobID".
    ''' </summary>
    <LocalCommandHandler("aSpools")> _
    Public Sub ShowaSpools(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aSpoolsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aSpoolsWorkWithWorkItem)("ValtatiaGeneric.aSpoolsFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aSpoolsWorkWithWorkItem)("ValtatiaGeneric.aSpoolsFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aTraceability ShowChildForm Functions"
    ''' <summary>
    ''' The traceability list appears in the same "main" workspace used by every other child list
    ''' here.
    ''' </summary>
    <LocalCommandHandler("aTraceability")> _
    Public Sub ShowaTraceability(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aTraceabilityWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aTraceabilityWorkWithWorkItem)("ValtatiaGeneric.aTraceabilityFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aTraceabilityWorkWithWorkItem)("ValtatiaGeneric.aTraceabilityFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aVariationMaterials ShowChildForm Functions"
    ''' <summary>
    ''' The variation materials list shares nothing with the variations list below; each has its own
    ''' id and type.
    ''' </summary>
    <LocalCommandHandler("aVariationMaterials")> _
    Public Sub ShowaVariationMaterials(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aVariationMaterialsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aVariationMaterialsWorkWithWorkItem)("ValtatiaGeneric.aVariationMaterialsFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aVariationMaterialsWorkWithWorkItem)("ValtatiaGeneric.aVariationMaterialsFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aVariations ShowChildForm Functions"
    ''' <summary>
    ''' The attribute name and the method name both follow the child list name. The attribute alone
    ''' decides which command calls this method.
    ''' </summary>
    <LocalCommandHandler("aVariations")> _
    Public Sub ShowaVariations(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aVariationsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aVariationsWorkWithWorkItem)("ValtatiaGeneric.aVariationsFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aVariationsWorkWithWorkItem)("ValtatiaGeneric.aVariationsFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aVariationsSummary ShowChildForm Functions"
    ''' <summary>
    ''' The summary list is created lazily: nothing is added to the parent until this command first
    ''' runs with a row selected.
    ''' </summary>
    <LocalCommandHandler("aVariationsSummary")> _
    Public Sub ShowaVariationsSummary(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aVariationsSummaryWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aVariationsSummaryWorkWithWorkItem)("ValtatiaGeneric.aVariationsSummaryFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aVariationsSummaryWorkWithWorkItem)("ValtatiaGeneric.aVariationsSummaryFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aWorkHours ShowChildForm Functions"
    ''' <summary>
    ''' Hours list for the selected job. The Nothing check on CurrentRow keeps a null row from
    ''' reaching Show.
    ''' </summary>
    <LocalCommandHandler("aWorkHours")> _
    Public Sub ShowaWorkHours(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aWorkHoursWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aWorkHoursWorkWithWorkItem)("ValtatiaGeneric.aWorkHoursFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aWorkHoursWorkWithWorkItem)("ValtatiaGeneric.aWorkHoursFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aWorkSummary ShowChildForm Functions"
    ''' <summary>
    ''' Work summary list, handled with the same get-or-add-then-show steps as every handler above
    ''' it.
    ''' </summary>
    <LocalCommandHandler("aWorkSummary")> _
    Public Sub ShowaWorkSummary(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aWorkSummaryWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aWorkSummaryWorkWithWorkItem)("ValtatiaGeneric.aWorkSummaryFillByJobID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aWorkSummaryWorkWithWorkItem)("ValtatiaGeneric.aWorkSummaryFillByJobID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace
