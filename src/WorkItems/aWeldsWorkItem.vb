' Supplies the single-record form work item for aWelds. It creates the typed aWelds dataset,
' registers the form in the dictionary under "aWelds" and adds the standard form commands. It then
' adds a New and a View command for each of three related entities: aNDTRequest, aWeldEmployeeLink
' and aWeldTests. The form must be registered before the aWelds property is used, and the base
' initialization runs only after all commands are in place.
Option Explicit On
Option Strict On

Imports System.Data
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports DeklaritLibrary.Core.BusinessEntities.ClientSpecific

Namespace WorkItems

    Public Class aWeldsWorkItem
        Inherits FormWorkItemBase

        Public Overrides Function CreateDataSet() As DataSet
            Return New ValtatiaGeneric.aWeldsDataSet
        End Function

#Region "Protected overrides"

        Protected Overrides Sub OnInitialized()
            'Adds this form to the tracking dictionary 
            '"aWelds" here indicates form name 
            m_FormDefinitionDictionary.Add("aWelds", New FormDefinition(Me, New NetAdvantage.SmartParts.aWeldsFormUserControl, _
                StringResources.aWeldsName, StringResources.aWeldsDescription, "NetAdvantage"))

            ' This first read of the aWelds property depends on the Add just above; calling it
            ' earlier would find no "aWelds" entry.
            aWelds.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(aWelds.Site))

            'UICommandDefinition [Enabling Expression] can be a comma separated list of expressions 
            '[Enabling Expression] strings can be prepended with "!" to indicate form state incompatibility 
            '[Active Document Selector Expression] can be a comma separated list of expressions 
            'Selector expression strings can be prepended with "!" to indicate form state incompatibility

            Dim CommandToAdd As UICommandDefinition = Nothing ' Used to store the command before adding it to the form
            ' Each related entity gets a pair of commands: a New command under Site plus ".New"
            ' and a View command under Site plus ".View". Both open a related-data control and
            ' both use DeklaritMode.EnableInDisplay.
            CommandToAdd = New UICommandDefinition("NewaNDTRequest", "aNDTRequest", aWelds.Site + ".New", _
                          DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            ' The New command of each pair is guarded by the related entity's Insert permission,
            ' and the View command by its Select permission.
            CommandToAdd.PermissionName = "aNDTRequest.Insert"
            ' The variable is reused, but each definition is added before it is reassigned, so six
            ' separate instances end up in the container.
            aWelds.UICommandDefinitionContainer.Add(CommandToAdd)

            CommandToAdd = New UICommandDefinition("ViewaNDTRequest", "aNDTRequest", aWelds.Site + ".View", _
                          DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            CommandToAdd.PermissionName = "aNDTRequest.Select"
            aWelds.UICommandDefinitionContainer.Add(CommandToAdd)

            CommandToAdd = New UICommandDefinition("NewaWeldEmployeeLink", "aWeldEmployeeLink", aWelds.Site + ".New", _
                          DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            CommandToAdd.PermissionName = "aWeldEmployeeLink.Insert"
            aWelds.UICommandDefinitionContainer.Add(CommandToAdd)

            CommandToAdd = New UICommandDefinition("ViewaWeldEmployeeLink", "aWeldEmployeeLink", aWelds.Site + ".View", _
                          DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            CommandToAdd.PermissionName = "aWeldEmployeeLink.Select"
            aWelds.UICommandDefinitionContainer.Add(CommandToAdd)

            CommandToAdd = New UICommandDefinition("NewaWeldTests", "aWeldTests", aWelds.Site + ".New", _
                          DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            CommandToAdd.PermissionName = "aWeldTests.Insert"
            aWelds.UICommandDefinitionContainer.Add(CommandToAdd)

            CommandToAdd = New UICommandDefinition("ViewaWeldTests", "aWeldTests", aWelds.Site + ".View", _
                          DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            CommandToAdd.PermissionName = "aWeldTests.Select"
            aWelds.UICommandDefinitionContainer.Add(CommandToAdd)

            ' Called last so the base sees the form with its complete command set.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return aWelds
            End Get
        End Property
#End Region

#Region "Declaration of forms exposed by work item"

        Public ReadOnly Property aWelds() As FormDefinition
            Get
                ' Reads the entry stored in OnInitialized; before that call the key is absent.
                Return m_FormDefinitionDictionary("aWelds")
            End Get
        End Property

#End Region
    End Class
End Namespace
