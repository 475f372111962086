' Handles the maintenance commands of MainController. Each public method is bound by its
' CommandHandler attribute to one command name and opens one work-with screen. Every handler
' follows the same steps. It looks up a child work item in the controller's WorkItem.Items under a
' fixed string key. It creates and registers the item under that same key only when the lookup
' returns Nothing. It then calls Show on the item, passing the item's "main" workspace. Because
' Get and AddNew share the key, repeated commands reuse one instance per screen for as long as
' that instance stays registered. The handlers share no state other than the Items collection and
' can run in any order.
Option Explicit On

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports DeKlarit.Win.Helper
Imports DeKlarit.Library.Classes.Sessions
Imports DeKlarit.Library.Classes.Utilities
Imports DeKlarit.Library.Classes.CoreBusinessFramework

Imports Deklarit.Resources.WinResourcesManager
Imports NetAdvantage.WorkItems

Partial Public Class MainController
    Inherits Microsoft.Practices.CompositeUI.Controller


#Region " Command Handlers "

#Region " Maintenance "

#Region " vwContacts "

    ''' <summary>
    ''' The attribute string is what binds this method to the command, so it must match the name
    ''' used where the command is raised. The method name plays no part in the binding. Neither
    ''' sender nor e is read, so the result is the same whatever raised the command.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwContactsCommand")> _
    Public Sub vwContactsCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As vwContactsWorkWithWorkItem = WorkItem.Items.Get(Of vwContactsWorkWithWorkItem)("ValtatiaGeneric.vwContacts")

        ' Get returns Nothing when no item is registered under the key, as on the first run of
        ' this command. On later runs it returns the instance added earlier, so the same screen
        ' object, with whatever state it holds, is shown again.
        If workWithItem Is Nothing Then
            ' AddNew both creates the work item and registers it under the key, which is what lets
            ' the next Get find it. The string must be spelled exactly as in the Get above. If the
            ' two differed, every run would miss the lookup and call AddNew again.
            workWithItem = WorkItem.Items.AddNew(Of vwContactsWorkWithWorkItem)("ValtatiaGeneric.vwContacts")
        End If
        ' Show runs on both paths, new and reused, so invoking the command again brings an
        ' existing screen back instead of doing nothing. The workspace is looked up by the name
        ' "main" through the child item's Workspaces collection, so a workspace must be found
        ' under that exact name.
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " vwCountries "

    ''' <summary>
    ''' Repeats the steps of vwContactsCommand with its own type and key. As in every handler here,
    ''' the command name is the key, "ValtatiaGeneric.vwCountries", with "Command" appended.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwCountriesCommand")> _
    Public Sub vwCountriesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As vwCountriesWorkWithWorkItem = WorkItem.Items.Get(Of vwCountriesWorkWithWorkItem)("ValtatiaGeneric.vwCountries")

        If workWithItem Is Nothing Then
            ' Reached only when no vwCountries item is registered, so AddNew runs once for as long
            ' as the created item stays in Items.
            workWithItem = WorkItem.Items.AddNew(Of vwCountriesWorkWithWorkItem)("ValtatiaGeneric.vwCountries")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " vwcSuburbs "

    ''' <summary>
    ''' The key "ValtatiaGeneric.vwcSuburbs" differs from the vwSuburbs key by one letter. Both the
    ''' Get and AddNew calls must use this exact spelling.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwcSuburbsCommand")> _
    Public Sub vwcSuburbsCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As vwcSuburbsWorkWithWorkItem = WorkItem.Items.Get(Of vwcSuburbsWorkWithWorkItem)("ValtatiaGeneric.vwcSuburbs")

        ' An item that vwSuburbsCommand registered under its own key is not returned here. The two
        ' suburb commands therefore each create and keep a separate work item.
        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of vwcSuburbsWorkWithWorkItem)("ValtatiaGeneric.vwcSuburbs")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " vwDefaults "

    ''' <summary>
    ''' The key "ValtatiaGeneric.vwDefaults" is distinct from the "ValtatiaGeneric.xDefaults" key
    ''' used by xDefaultsCommand, so these two screens never share an item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwDefaultsCommand")> _
    Public Sub vwDefaultsCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As vwDefaultsWorkWithWorkItem = WorkItem.Items.Get(Of vwDefaultsWorkWithWorkItem)("ValtatiaGeneric.vwDefaults")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of vwDefaultsWorkWithWorkItem)("ValtatiaGeneric.vwDefaults")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " vwDepartment "

    ''' <summary>
    ''' The type argument is the same in the Get and AddNew calls. This keeps the item found on
    ''' later runs the same type as the one created here.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwDepartmentCommand")> _
    Public Sub vwDepartmentCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As vwDepartmentWorkWithWorkItem = WorkItem.Items.Get(Of vwDepartmentWorkWithWorkItem)("ValtatiaGeneric.vwDepartment")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of vwDepartmentWorkWithWorkItem)("ValtatiaGeneric.vwDepartment")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " vwLicenses "

    ''' <summary>
    ''' Keyed by "ValtatiaGeneric.vwLicenses", separate from the xLicenses key. Both license screens
    ''' can therefore exist side by side, each with its own item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwLicensesCommand")> _
    Public Sub vwLicensesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As vwLicensesWorkWithWorkItem = WorkItem.Items.Get(Of vwLicensesWorkWithWorkItem)("ValtatiaGeneric.vwLicenses")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of vwLicensesWorkWithWorkItem)("ValtatiaGeneric.vwLicenses")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " vwPostcodes "

    ''' <summary>
    ''' Same lookup-or-create sequence under "ValtatiaGeneric.vwPostcodes". The xPostcodesCommand
    ''' key differs, so neither handler reuses the other's item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwPostcodesCommand")> _
    Public Sub vwPostcodesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As vwPostcodesWorkWithWorkItem = WorkItem.Items.Get(Of vwPostcodesWorkWithWorkItem)("ValtatiaGeneric.vwPostcodes")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of vwPostcodesWorkWithWorkItem)("ValtatiaGeneric.vwPostcodes")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " vwPrivileges "

    ''' <summary>
    ''' Opens the vwPrivileges screen through the key "ValtatiaGeneric.vwPrivileges", independent of
    ''' the item registered by xPrivilegesCommand.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwPrivilegesCommand")> _
    Public Sub vwPrivilegesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As vwPrivilegesWorkWithWorkItem = WorkItem.Items.Get(Of vwPrivilegesWorkWithWorkItem)("ValtatiaGeneric.vwPrivileges")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of vwPrivilegesWorkWithWorkItem)("ValtatiaGeneric.vwPrivileges")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " vwSalute "

    ''' <summary>
    ''' The keys "ValtatiaGeneric.vwSalute" and "ValtatiaGeneric.xSalutation" are unrelated strings,
    ''' so this handler and xSalutationCommand each create their own item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwSaluteCommand")> _
    Public Sub vwSaluteCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As vwSaluteWorkWithWorkItem = WorkItem.Items.Get(Of vwSaluteWorkWithWorkItem)("ValtatiaGeneric.vwSalute")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of vwSaluteWorkWithWorkItem)("ValtatiaGeneric.vwSalute")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " vwStates "

    ''' <summary>
    ''' Uses "ValtatiaGeneric.vwStates". The first run creates the item and every later run shows
    ''' that same instance in its "main" workspace.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwStatesCommand")> _
    Public Sub vwStatesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As vwStatesWorkWithWorkItem = WorkItem.Items.Get(Of vwStatesWorkWithWorkItem)("ValtatiaGeneric.vwStates")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of vwStatesWorkWithWorkItem)("ValtatiaGeneric.vwStates")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " vwStatus "

    ''' <summary>
    ''' Keyed by "ValtatiaGeneric.vwStatus", which is distinct from the xStatus key used at the end
    ''' of this class.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwStatusCommand")> _
    Public Sub vwStatusCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As vwStatusWorkWithWorkItem = WorkItem.Items.Get(Of vwStatusWorkWithWorkItem)("ValtatiaGeneric.vwStatus")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of vwStatusWorkWithWorkItem)("ValtatiaGeneric.vwStatus")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " vwSuburbs "

    ''' <summary>
    ''' Uses the key without the extra letter found in the vwcSuburbs key. A typo here would
    ''' silently bind this command to the other suburb screen's item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwSuburbsCommand")> _
    Public Sub vwSuburbsCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As vwSuburbsWorkWithWorkItem = WorkItem.Items.Get(Of vwSuburbsWorkWithWorkItem)("ValtatiaGeneric.vwSuburbs")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of vwSuburbsWorkWithWorkItem)("ValtatiaGeneric.vwSuburbs")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " vwUsers "

    ''' <summary>
    ''' As in the other handlers, sender and e are ignored, so the command behaves identically
    ''' whichever invoker raises it.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.vwUsersCommand")> _
    Public Sub vwUsersCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As vwUsersWorkWithWorkItem = WorkItem.Items.Get(Of vwUsersWorkWithWorkItem)("ValtatiaGeneric.vwUsers")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of vwUsersWorkWithWorkItem)("ValtatiaGeneric.vwUsers")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xAddresses "

    ''' <summary>
    ''' First of the x-prefixed handlers. It follows the same steps, with the key
    ''' "ValtatiaGeneric.xAddresses" used for both lookup and creation.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xAddressesCommand")> _
    Public Sub xAddressesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xAddressesWorkWithWorkItem = WorkItem.Items.Get(Of xAddressesWorkWithWorkItem)("ValtatiaGeneric.xAddresses")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xAddressesWorkWithWorkItem)("ValtatiaGeneric.xAddresses")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xAddressTypes "

    ''' <summary>
    ''' The key "ValtatiaGeneric.xAddressTypes" shares its start with the xAddresses key but is a
    ''' different string. Renaming one means changing both calls in that handler only.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xAddressTypesCommand")> _
    Public Sub xAddressTypesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xAddressTypesWorkWithWorkItem = WorkItem.Items.Get(Of xAddressTypesWorkWithWorkItem)("ValtatiaGeneric.xAddressTypes")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xAddressTypesWorkWithWorkItem)("ValtatiaGeneric.xAddressTypes")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xAttachment "

    ''' <summary>
    ''' The key "ValtatiaGeneric.xAttachment" is a prefix of the xAttachmentType key but is a
    ''' separate key, so the two screens do not share an item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xAttachmentCommand")> _
    Public Sub xAttachmentCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xAttachmentWorkWithWorkItem = WorkItem.Items.Get(Of xAttachmentWorkWithWorkItem)("ValtatiaGeneric.xAttachment")

        ' Both calls here name xAttachmentWorkWithWorkItem. Changing the type in one call but not
        ' the other would make Get look for a type that AddNew never created.
        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xAttachmentWorkWithWorkItem)("ValtatiaGeneric.xAttachment")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xAttachmentType "

    ''' <summary>
    ''' Keyed by "ValtatiaGeneric.xAttachmentType". Its first run creates an item even when the
    ''' xAttachment screen is already open.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xAttachmentTypeCommand")> _
    Public Sub xAttachmentTypeCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xAttachmentTypeWorkWithWorkItem = WorkItem.Items.Get(Of xAttachmentTypeWorkWithWorkItem)("ValtatiaGeneric.xAttachmentType")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xAttachmentTypeWorkWithWorkItem)("ValtatiaGeneric.xAttachmentType")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xCompanies "

    ''' <summary>
    ''' Same sequence under "ValtatiaGeneric.xCompanies". The created item stays in Items, so later
    ''' runs reuse it.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xCompaniesCommand")> _
    Public Sub xCompaniesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xCompaniesWorkWithWorkItem = WorkItem.Items.Get(Of xCompaniesWorkWithWorkItem)("ValtatiaGeneric.xCompanies")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xCompaniesWorkWithWorkItem)("ValtatiaGeneric.xCompanies")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xCompanyTypes "

    ''' <summary>
    ''' The key "ValtatiaGeneric.xCompanyTypes" is separate from the xCompanies key, so each company
    ''' screen keeps its own item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xCompanyTypesCommand")> _
    Public Sub xCompanyTypesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xCompanyTypesWorkWithWorkItem = WorkItem.Items.Get(Of xCompanyTypesWorkWithWorkItem)("ValtatiaGeneric.xCompanyTypes")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xCompanyTypesWorkWithWorkItem)("ValtatiaGeneric.xCompanyTypes")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xConfigurations "

    ''' <summary>
    ''' Opens the xConfigurations screen. When the item already exists, only Show runs.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xConfigurationsCommand")> _
    Public Sub xConfigurationsCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xConfigurationsWorkWithWorkItem = WorkItem.Items.Get(Of xConfigurationsWorkWithWorkItem)("ValtatiaGeneric.xConfigurations")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xConfigurationsWorkWithWorkItem)("ValtatiaGeneric.xConfigurations")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xContacts "

    ''' <summary>
    ''' The key "ValtatiaGeneric.xContacts" is separate from the vwContacts key, so both contact
    ''' screens can be open at once and each keeps its own work item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xContactsCommand")> _
    Public Sub xContactsCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xContactsWorkWithWorkItem = WorkItem.Items.Get(Of xContactsWorkWithWorkItem)("ValtatiaGeneric.xContacts")

        ' Nothing is found on the first run even if the vwContacts screen is open. That run
        ' creates a new xContactsWorkWithWorkItem.
        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xContactsWorkWithWorkItem)("ValtatiaGeneric.xContacts")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xCountries "

    ''' <summary>
    ''' Keyed by "ValtatiaGeneric.xCountries", independent of the vwCountries item registered by
    ''' vwCountriesCommand.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xCountriesCommand")> _
    Public Sub xCountriesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xCountriesWorkWithWorkItem = WorkItem.Items.Get(Of xCountriesWorkWithWorkItem)("ValtatiaGeneric.xCountries")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xCountriesWorkWithWorkItem)("ValtatiaGeneric.xCountries")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xDefaults "

    ''' <summary>
    ''' Opens the xDefaults screen under its own key. The vwDefaults item, if present, is left
    ''' untouched.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xDefaultsCommand")> _
    Public Sub xDefaultsCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xDefaultsWorkWithWorkItem = WorkItem.Items.Get(Of xDefaultsWorkWithWorkItem)("ValtatiaGeneric.xDefaults")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xDefaultsWorkWithWorkItem)("ValtatiaGeneric.xDefaults")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xDepartment "

    ''' <summary>
    ''' Uses "ValtatiaGeneric.xDepartment". The lookup and AddNew strings must stay identical for
    ''' the item to be reused.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xDepartmentCommand")> _
    Public Sub xDepartmentCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xDepartmentWorkWithWorkItem = WorkItem.Items.Get(Of xDepartmentWorkWithWorkItem)("ValtatiaGeneric.xDepartment")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xDepartmentWorkWithWorkItem)("ValtatiaGeneric.xDepartment")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xErrorLogging "

    ''' <summary>
    ''' Same lookup-or-create steps for the xErrorLogging screen, keyed by
    ''' "ValtatiaGeneric.xErrorLogging".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xErrorLoggingCommand")> _
    Public Sub xErrorLoggingCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xErrorLoggingWorkWithWorkItem = WorkItem.Items.Get(Of xErrorLoggingWorkWithWorkItem)("ValtatiaGeneric.xErrorLogging")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xErrorLoggingWorkWithWorkItem)("ValtatiaGeneric.xErrorLogging")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xLicenses "

    ''' <summary>
    ''' Keyed by "ValtatiaGeneric.xLicenses", distinct from both the vwLicenses key and the
    ''' xLicenseServer key that follows.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xLicensesCommand")> _
    Public Sub xLicensesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xLicensesWorkWithWorkItem = WorkItem.Items.Get(Of xLicensesWorkWithWorkItem)("ValtatiaGeneric.xLicenses")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xLicensesWorkWithWorkItem)("ValtatiaGeneric.xLicenses")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xLicenseServer "

    ''' <summary>
    ''' "ValtatiaGeneric.xLicenseServer" begins like the xLicenses key but is a separate entry, so
    ''' the two screens never share an item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xLicenseServerCommand")> _
    Public Sub xLicenseServerCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xLicenseServerWorkWithWorkItem = WorkItem.Items.Get(Of xLicenseServerWorkWithWorkItem)("ValtatiaGeneric.xLicenseServer")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xLicenseServerWorkWithWorkItem)("ValtatiaGeneric.xLicenseServer")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xPostcodes "

    ''' <summary>
    ''' Opens the xPostcodes screen. The first run registers the item, and later runs find it again
    ''' with Get.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xPostcodesCommand")> _
    Public Sub xPostcodesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xPostcodesWorkWithWorkItem = WorkItem.Items.Get(Of xPostcodesWorkWithWorkItem)("ValtatiaGeneric.xPostcodes")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xPostcodesWorkWithWorkItem)("ValtatiaGeneric.xPostcodes")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xPrivileges "

    ''' <summary>
    ''' Keyed by "ValtatiaGeneric.xPrivileges", separate from the vwPrivileges item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xPrivilegesCommand")> _
    Public Sub xPrivilegesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xPrivilegesWorkWithWorkItem = WorkItem.Items.Get(Of xPrivilegesWorkWithWorkItem)("ValtatiaGeneric.xPrivileges")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xPrivilegesWorkWithWorkItem)("ValtatiaGeneric.xPrivileges")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xSalutation "

    ''' <summary>
    ''' Uses the key "ValtatiaGeneric.xSalutation". Any item created by vwSaluteCommand is not
    ''' returned by this lookup.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xSalutationCommand")> _
    Public Sub xSalutationCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xSalutationWorkWithWorkItem = WorkItem.Items.Get(Of xSalutationWorkWithWorkItem)("ValtatiaGeneric.xSalutation")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xSalutationWorkWithWorkItem)("ValtatiaGeneric.xSalutation")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xStates "

    ''' <summary>
    ''' Same steps under "ValtatiaGeneric.xStates". The vwStates item is unaffected.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xStatesCommand")> _
    Public Sub xStatesCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xStatesWorkWithWorkItem = WorkItem.Items.Get(Of xStatesWorkWithWorkItem)("ValtatiaGeneric.xStates")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xStatesWorkWithWorkItem)("ValtatiaGeneric.xStates")
        End If
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region
#Region " xStatus "

    ''' <summary>
    ''' Last handler in the maintenance region, keyed by "ValtatiaGeneric.xStatus" and separate from
    ''' the vwStatus item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.xStatusCommand")> _
    Public Sub xStatusCommand(ByVal sender As Object, ByVal e As EventArgs)

        '************** DO NOT CHANGE THIS CODE ************' 

        Dim workWithItem As xStatusWorkWithWorkItem = WorkItem.Items.Get(Of xStatusWorkWithWorkItem)("ValtatiaGeneric.xStatus")

        If workWithItem Is Nothing Then
            workWithItem = WorkItem.Items.AddNew(Of xStatusWorkWithWorkItem)("ValtatiaGeneric.xStatus")
        End If
        ' Show is called on every run, whether the item was just added or found by Get, so the
        ' screen is displayed again in its "main" workspace.
        workWithItem.Show(workWithItem.Workspaces("main"))

    End Sub

#End Region

#End Region

#End Region


End Class
