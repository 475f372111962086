Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Commands

Imports DeKlarit.Win.Helper
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid.ExcelExport


Partial Public Class MainController
    Inherits Microsoft.Practices.CompositeUI.Controller

#Region " Command "

#Region " ValtatiaGeneric "

#Region " Command "

    ''' <summary>
    ''' The string in CommandHandler has to match, character for character, the command name used
    ''' where the menu item is wired up. If they differ, the click reaches no handler and nothing
    ''' shows. Every handler here follows one pattern: look up a child WorkItem by a fixed id,
    ''' create it only when the lookup finds nothing, then show it in the "main" workspace.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwVariationSummaryDGCommand")> _
    Public Sub avwVariationSummaryDGCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "avwVariationSummaryDGWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.avwVariationSummaryDGWorkWithWorkItem


        ' The id here must be the same string passed to AddNew below. Otherwise the lookup never
        ' finds the item it created, and every click tries to add another one instead of reusing
        ' the screen already open.
        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.avwVariationSummaryDGWorkWithWorkItem)("ValtatiaGeneric.avwVariationSummaryDG")
        ' Nothing means no child with this id is held in Items yet. That is true on the first
        ' click, and on any later click after the child has gone from the collection. Later clicks
        ' get the existing WorkItem back, so the screen keeps its state.
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.avwVariationSummaryDGWorkWithWorkItem)("ValtatiaGeneric.avwVariationSummaryDG")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' Its key differs from the DG handler's key, so both variation summary screens can be open at
    ''' once as separate WorkItems.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwVariationSummaryGetIDCommand")> _
    Public Sub avwVariationSummaryGetIDCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "avwVariationSummaryGetIDWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.avwVariationSummaryGetIDWorkWithWorkItem


        ' The id follows the same rule as the other handlers: the command name with "Command"
        ' dropped. Keep that rule when adding a new screen, so ids stay unique and are easy to
        ' find.
        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.avwVariationSummaryGetIDWorkWithWorkItem)("ValtatiaGeneric.avwVariationSummaryGetID")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.avwVariationSummaryGetIDWorkWithWorkItem)("ValtatiaGeneric.avwVariationSummaryGetID")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' This key is separate from "aWeldEmployeeLink". The avw and a screens for weld employee links
    ''' are held apart and never share one WorkItem.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwWeldEmployeeLinkCommand")> _
    Public Sub avwWeldEmployeeLinkCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "avwWeldEmployeeLinkWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.avwWeldEmployeeLinkWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.avwWeldEmployeeLinkWorkWithWorkItem)("ValtatiaGeneric.avwWeldEmployeeLink")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.avwWeldEmployeeLinkWorkWithWorkItem)("ValtatiaGeneric.avwWeldEmployeeLink")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' This command reuses one weld ID screen for the whole session, because lookup and creation
    ''' use the same key.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwWeldIDCommand")> _
    Public Sub avwWeldIDCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "avwWeldIDWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.avwWeldIDWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.avwWeldIDWorkWithWorkItem)("ValtatiaGeneric.avwWeldID")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.avwWeldIDWorkWithWorkItem)("ValtatiaGeneric.avwWeldID")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The weld number screen follows the same find-or-create rule under its own key.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwWeldNumberCommand")> _
    Public Sub avwWeldNumberCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "avwWeldNumberWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.avwWeldNumberWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.avwWeldNumberWorkWithWorkItem)("ValtatiaGeneric.avwWeldNumber")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.avwWeldNumberWorkWithWorkItem)("ValtatiaGeneric.avwWeldNumber")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The weld order screen follows the same find-or-create rule under its own key.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwWeldOrderCommand")> _
    Public Sub avwWeldOrderCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "avwWeldOrderWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.avwWeldOrderWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.avwWeldOrderWorkWithWorkItem)("ValtatiaGeneric.avwWeldOrder")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.avwWeldOrderWorkWithWorkItem)("ValtatiaGeneric.avwWeldOrder")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' "avwWelds", "avwWeldsAll" and "aWelds" are three distinct keys. Each command gets its own
    ''' WorkItem, even though the screens cover the same area.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwWeldsCommand")> _
    Public Sub avwWeldsCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "avwWeldsWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.avwWeldsWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.avwWeldsWorkWithWorkItem)("ValtatiaGeneric.avwWelds")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.avwWeldsWorkWithWorkItem)("ValtatiaGeneric.avwWelds")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' This key must stay distinct from "avwWelds". If the two shared a key, this handler's Get
    ''' would be asked for a different WorkItem type under that id.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwWeldsAllCommand")> _
    Public Sub avwWeldsAllCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "avwWeldsAllWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.avwWeldsAllWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.avwWeldsAllWorkWithWorkItem)("ValtatiaGeneric.avwWeldsAll")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.avwWeldsAllWorkWithWorkItem)("ValtatiaGeneric.avwWeldsAll")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' "avwWeldTests" is kept apart from "aWeldTests", so each of the two commands opens its own
    ''' screen.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwWeldTestsCommand")> _
    Public Sub avwWeldTestsCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "avwWeldTestsWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.avwWeldTestsWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.avwWeldTestsWorkWithWorkItem)("ValtatiaGeneric.avwWeldTests")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.avwWeldTestsWorkWithWorkItem)("ValtatiaGeneric.avwWeldTests")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' Note the singular "avwWeldType" here and the plural "aWeldTypes" further down. The ids must
    ''' match their command names exactly, so neither can be renamed on its own.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwWeldTypeCommand")> _
    Public Sub avwWeldTypeCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "avwWeldTypeWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.avwWeldTypeWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.avwWeldTypeWorkWithWorkItem)("ValtatiaGeneric.avwWeldType")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.avwWeldTypeWorkWithWorkItem)("ValtatiaGeneric.avwWeldType")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The work hours screen follows the same find-or-create rule, with a key distinct from
    ''' "aWorkHours".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwWorkHoursCommand")> _
    Public Sub avwWorkHoursCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "avwWorkHoursWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.avwWorkHoursWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.avwWorkHoursWorkWithWorkItem)("ValtatiaGeneric.avwWorkHours")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.avwWorkHoursWorkWithWorkItem)("ValtatiaGeneric.avwWorkHours")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' "avwWorkSummary" and "avwWorkSummaryGetID" are separate keys, so each summary screen keeps
    ''' its own WorkItem.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwWorkSummaryCommand")> _
    Public Sub avwWorkSummaryCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "avwWorkSummaryWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.avwWorkSummaryWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.avwWorkSummaryWorkWithWorkItem)("ValtatiaGeneric.avwWorkSummary")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.avwWorkSummaryWorkWithWorkItem)("ValtatiaGeneric.avwWorkSummary")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The GetID screen follows the same find-or-create rule under its own key.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwWorkSummaryGetIDCommand")> _
    Public Sub avwWorkSummaryGetIDCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "avwWorkSummaryGetIDWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.avwWorkSummaryGetIDWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.avwWorkSummaryGetIDWorkWithWorkItem)("ValtatiaGeneric.avwWorkSummaryGetID")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.avwWorkSummaryGetIDWorkWithWorkItem)("ValtatiaGeneric.avwWorkSummaryGetID")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The a-prefixed screens use keys of their own and never collide with the avw ones above.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aWeldEmployeeLinkCommand")> _
    Public Sub aWeldEmployeeLinkCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "aWeldEmployeeLinkWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.aWeldEmployeeLinkWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.aWeldEmployeeLinkWorkWithWorkItem)("ValtatiaGeneric.aWeldEmployeeLink")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.aWeldEmployeeLinkWorkWithWorkItem)("ValtatiaGeneric.aWeldEmployeeLink")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' A repeated click on this command brings back the same welds WorkItem instead of building a
    ''' new one.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aWeldsCommand")> _
    Public Sub aWeldsCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "aWeldsWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.aWeldsWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.aWeldsWorkWithWorkItem)("ValtatiaGeneric.aWelds")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.aWeldsWorkWithWorkItem)("ValtatiaGeneric.aWelds")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The weld tests screen is held under "aWeldTests", a key separate from "avwWeldTests".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aWeldTestsCommand")> _
    Public Sub aWeldTestsCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "aWeldTestsWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.aWeldTestsWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.aWeldTestsWorkWithWorkItem)("ValtatiaGeneric.aWeldTests")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.aWeldTestsWorkWithWorkItem)("ValtatiaGeneric.aWeldTests")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' This key is the plural "aWeldTypes"; its counterpart above is the singular "avwWeldType".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aWeldTypesCommand")> _
    Public Sub aWeldTypesCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "aWeldTypesWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.aWeldTypesWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.aWeldTypesWorkWithWorkItem)("ValtatiaGeneric.aWeldTypes")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.aWeldTypesWorkWithWorkItem)("ValtatiaGeneric.aWeldTypes")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The work hours screen follows the same find-or-create rule, with a key distinct from
    ''' "avwWorkHours".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aWorkHoursCommand")> _
    Public Sub aWorkHoursCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "aWorkHoursWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.aWorkHoursWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.aWorkHoursWorkWithWorkItem)("ValtatiaGeneric.aWorkHours")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.aWorkHoursWorkWithWorkItem)("ValtatiaGeneric.aWorkHours")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The work summary screen follows the same find-or-create rule, with a key distinct from
    ''' "avwWorkSummary".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aWorkSummaryCommand")> _
    Public Sub aWorkSummaryCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "aWorkSummaryWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.aWorkSummaryWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.aWorkSummaryWorkWithWorkItem)("ValtatiaGeneric.aWorkSummary")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.aWorkSummaryWorkWithWorkItem)("ValtatiaGeneric.aWorkSummary")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' "sAttachment" and "vwAttachment" are different keys, so the two attachment commands never
    ''' reuse each other's WorkItem.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.sAttachmentCommand")> _
    Public Sub sAttachmentCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "sAttachmentWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.sAttachmentWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.sAttachmentWorkWithWorkItem)("ValtatiaGeneric.sAttachment")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.sAttachmentWorkWithWorkItem)("ValtatiaGeneric.sAttachment")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' "sCompanies" is kept apart from "vwCompanies", and each opens its own screen.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.sCompaniesCommand")> _
    Public Sub sCompaniesCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "sCompaniesWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.sCompaniesWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.sCompaniesWorkWithWorkItem)("ValtatiaGeneric.sCompanies")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.sCompaniesWorkWithWorkItem)("ValtatiaGeneric.sCompanies")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The logon list follows the same rule: one WorkItem per key, reused on every later click.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.sLogonCommand")> _
    Public Sub sLogonCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "sLogonWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.sLogonWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.sLogonWorkWithWorkItem)("ValtatiaGeneric.sLogon")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.sLogonWorkWithWorkItem)("ValtatiaGeneric.sLogon")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The address screen is held under its own key, separate from "vwAddressTypes".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwAddressCommand")> _
    Public Sub vwAddressCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "vwAddressWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.vwAddressWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.vwAddressWorkWithWorkItem)("ValtatiaGeneric.vwAddress")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.vwAddressWorkWithWorkItem)("ValtatiaGeneric.vwAddress")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The address types screen is held under its own key, separate from "vwAddress".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwAddressTypesCommand")> _
    Public Sub vwAddressTypesCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "vwAddressTypesWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.vwAddressTypesWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.vwAddressTypesWorkWithWorkItem)("ValtatiaGeneric.vwAddressTypes")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.vwAddressTypesWorkWithWorkItem)("ValtatiaGeneric.vwAddressTypes")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The attachment screen is held under its own key, separate from "sAttachment" and
    ''' "vwAttachmentType".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwAttachmentCommand")> _
    Public Sub vwAttachmentCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "vwAttachmentWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.vwAttachmentWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.vwAttachmentWorkWithWorkItem)("ValtatiaGeneric.vwAttachment")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.vwAttachmentWorkWithWorkItem)("ValtatiaGeneric.vwAttachment")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The attachment type screen follows the same find-or-create rule under its own key.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwAttachmentTypeCommand")> _
    Public Sub vwAttachmentTypeCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "vwAttachmentTypeWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.vwAttachmentTypeWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.vwAttachmentTypeWorkWithWorkItem)("ValtatiaGeneric.vwAttachmentType")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.vwAttachmentTypeWorkWithWorkItem)("ValtatiaGeneric.vwAttachmentType")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The lower-case c in "vwcContacts" is part of both the command name and the item id, and both
    ''' must keep it.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwcContactsCommand")> _
    Public Sub vwcContactsCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "vwcContactsWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.vwcContactsWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.vwcContactsWorkWithWorkItem)("ValtatiaGeneric.vwcContacts")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.vwcContactsWorkWithWorkItem)("ValtatiaGeneric.vwcContacts")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The companies screen follows the same find-or-create rule, with a key distinct from
    ''' "sCompanies".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwCompaniesCommand")> _
    Public Sub vwCompaniesCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "vwCompaniesWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.vwCompaniesWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.vwCompaniesWorkWithWorkItem)("ValtatiaGeneric.vwCompanies")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.vwCompaniesWorkWithWorkItem)("ValtatiaGeneric.vwCompanies")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The company contacts screen follows the same find-or-create rule under its own key.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwCompanyInfoContactsCommand")> _
    Public Sub vwCompanyInfoContactsCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "vwCompanyInfoContactsWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.vwCompanyInfoContactsWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.vwCompanyInfoContactsWorkWithWorkItem)("ValtatiaGeneric.vwCompanyInfoContacts")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.vwCompanyInfoContactsWorkWithWorkItem)("ValtatiaGeneric.vwCompanyInfoContacts")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The company types screen follows the same find-or-create rule under its own key.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwCompanyTypesCommand")> _
    Public Sub vwCompanyTypesCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "vwCompanyTypesWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.vwCompanyTypesWorkWithWorkItem


        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.vwCompanyTypesWorkWithWorkItem)("ValtatiaGeneric.vwCompanyTypes")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.vwCompanyTypesWorkWithWorkItem)("ValtatiaGeneric.vwCompanyTypes")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

    ''' <summary>
    ''' The configurations screen follows the same find-or-create rule under its own key.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwConfigurationsCommand")> _
    Public Sub vwConfigurationsCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        'variable for Current WorkItem "vwConfigurationsWorkWithWorkItem"
        Dim currentWorkItem As WorkItems.vwConfigurationsWorkWithWorkItem


        ' As in the other handlers, the key is written twice in this method. Both copies have to
        ' change together.
        currentWorkItem = Me.WorkItem.Items.Get(Of WorkItems.vwConfigurationsWorkWithWorkItem)("ValtatiaGeneric.vwConfigurations")
        If currentWorkItem Is Nothing Then
            'create new WorkItem If it doesn't exists 
            currentWorkItem = Me.WorkItem.Items.AddNew(Of WorkItems.vwConfigurationsWorkWithWorkItem)("ValtatiaGeneric.vwConfigurations")
        End If

        'Show WorkItem in Workspace "main"
        currentWorkItem.Show(currentWorkItem.Workspaces("main"))

    End Sub

#End Region
#End Region

#End Region

End Class
