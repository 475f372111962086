' Work-with controller for charge types. Fill loads the typed dataset for the key found under
' "ChargeTypeID", and six command handlers open related work-with views for the selected row. Each
' handler is bound to a command name by LocalCommandHandler and does nothing without a CurrentRow.
' Each keeps one child work item per relation in the parent WorkItem's Items under a fixed ID,
' creating it on first use. It then shows that child in the "main" workspace with the
' "FillByChargeTypeID" filter and the current row.
Option Strict Off
Option Explicit On

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.UI.WinForms
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aChargeTypeWorkWithController
    Inherits WorkWithControllerBase(Of aChargeTypeWorkItem, ValtatiaGeneric.aChargeTypeDataSet)

    Public KeysRow As ValtatiaGeneric.aChargeTypeDataSet.aChargeTypeRow

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' The dictionary must hold a "ChargeTypeID" entry, because the generic IDictionary indexer
        ' throws KeyNotFoundException when the key is absent. The Object value is converted
        ' implicitly to the adapter's parameter type under Option Strict Off, so a value of the
        ' wrong type fails only at run time.
        ValtatiaGeneric.DataAdapterFactory.GetaChargeTypeDataAdapter().Fill(dataSet, row("ChargeTypeID"))
    End Sub

#Region "aHydroHours ShowChildForm Functions"
    ''' <summary>
    ''' The attribute string must equal the command's name for this handler to run; the other
    ''' handlers follow the same rule with their own names.
    ''' </summary>
    <LocalCommandHandler("aHydroHours")> _
    Public Sub ShowaHydroHours(ByVal sender As Object, ByVal e As System.EventArgs)
        ' With no selected row there is no key to filter by, so the command does nothing.
        If Not CurrentRow Is Nothing Then
            ' The lookup goes to the parent's Items rather than this WorkItem's, under an ID made
            ' of the child name and filter, so repeated commands reuse one child. Example: the
            ' first aHydroHours command gets Nothing and creates the item; a second command finds
            ' it and only calls Show again with whatever row is current then.
            Dim contactUserLnkWorkWithWorkItem As aHydroHoursWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aHydroHoursWorkWithWorkItem)("ValtatiaGeneric.aHydroHoursFillByChargeTypeID")
            If contactUserLnkWorkWithWorkItem Is Nothing Then
                contactUserLnkWorkWithWorkItem = WorkItem.Parent.Items.AddNew(Of aHydroHoursWorkWithWorkItem)("ValtatiaGeneric.aHydroHoursFillByChargeTypeID")
            End If
            ' Shows the child in this WorkItem's "main" workspace, passing the same filter name
            ' that aChargeTypeController.ViewaHydroHours uses along with CurrentRow.
            contactUserLnkWorkWithWorkItem.Show(WorkItem.Workspaces("main"), "FillByChargeTypeID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aHydroSummary ShowChildForm Functions"
    <LocalCommandHandler("aHydroSummary")> _
    Public Sub ShowaHydroSummary(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim contactUserLnkWorkWithWorkItem As aHydroSummaryWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aHydroSummaryWorkWithWorkItem)("ValtatiaGeneric.aHydroSummaryFillByChargeTypeID")
            If contactUserLnkWorkWithWorkItem Is Nothing Then
                contactUserLnkWorkWithWorkItem = WorkItem.Parent.Items.AddNew(Of aHydroSummaryWorkWithWorkItem)("ValtatiaGeneric.aHydroSummaryFillByChargeTypeID")
            End If
            contactUserLnkWorkWithWorkItem.Show(WorkItem.Workspaces("main"), "FillByChargeTypeID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aVariations ShowChildForm Functions"
    <LocalCommandHandler("aVariations")> _
    Public Sub ShowaVariations(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim contactUserLnkWorkWithWorkItem As aVariationsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aVariationsWorkWithWorkItem)("ValtatiaGeneric.aVariationsFillByChargeTypeID")
            If contactUserLnkWorkWithWorkItem Is Nothing Then
                contactUserLnkWorkWithWorkItem = WorkItem.Parent.Items.AddNew(Of aVariationsWorkWithWorkItem)("ValtatiaGeneric.aVariationsFillByChargeTypeID")
            End If
            contactUserLnkWorkWithWorkItem.Show(WorkItem.Workspaces("main"), "FillByChargeTypeID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aVariationsSummary ShowChildForm Functions"
    <LocalCommandHandler("aVariationsSummary")> _
    Public Sub ShowaVariationsSummary(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim contactUserLnkWorkWithWorkItem As aVariationsSummaryWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aVariationsSummaryWorkWithWorkItem)("ValtatiaGeneric.aVariationsSummaryFillByChargeTypeID")
            If contactUserLnkWorkWithWorkItem Is Nothing Then
                contactUserLnkWorkWithWorkItem = WorkItem.Parent.Items.AddNew(Of aVariationsSummaryWorkWithWorkItem)("ValtatiaGeneric.aVariationsSummaryFillByChargeTypeID")
            End If
            contactUserLnkWorkWithWorkItem.Show(WorkItem.Workspaces("main"), "FillByChargeTypeID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aWorkHours ShowChildForm Functions"
    <LocalCommandHandler("aWorkHours")> _
    Public Sub ShowaWorkHours(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim contactUserLnkWorkWithWorkItem As aWorkHoursWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aWorkHoursWorkWithWorkItem)("ValtatiaGeneric.aWorkHoursFillByChargeTypeID")
            If contactUserLnkWorkWithWorkItem Is Nothing Then
                contactUserLnkWorkWithWorkItem = WorkItem.Parent.Items.AddNew(Of aWorkHoursWorkWithWorkItem)("ValtatiaGeneric.aWorkHoursFillByChargeTypeID")
            End If
            contactUserLnkWorkWithWorkItem.Show(WorkItem.Workspaces("main"), "FillByChargeTypeID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aWorkSummary ShowChildForm Functions"
    <LocalCommandHandler("aWorkSummary")> _
    Public Sub ShowaWorkSummary(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim contactUserLnkWorkWithWorkItem As aWorkSummaryWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aWorkSummaryWorkWithWorkItem)("ValtatiaGeneric.aWorkSummaryFillByChargeTypeID")
            If contactUserLnkWorkWithWorkItem Is Nothing Then
                contactUserLnkWorkWithWorkItem = WorkItem.Parent.Items.AddNew(Of aWorkSummaryWorkWithWorkItem)("ValtatiaGeneric.aWorkSummaryFillByChargeTypeID")
            End If
            ' This is the last of the six handlers, which differ only in command name, child type
            ' and item ID; a new relation needs all three kept consistent with each other.
            contactUserLnkWorkWithWorkItem.Show(WorkItem.Workspaces("main"), "FillByChargeTypeID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace
