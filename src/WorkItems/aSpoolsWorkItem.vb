' Defines the single-record form work item for aSpools and extends it with commands that open
' related aSpoolTests and aWelds data. During initialization the form is registered by key and the
' standard form commands are attached. Four custom definitions follow, a New and a View entry for
' each related table, and the base initialization runs last. The aSpools property reads the form
' back from the dictionary, and RootForm returns that same definition.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
    Public Class aSpoolsWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

        'Begin Standard forms definition
        Public Overrides Function CreateDataSet() As System.Data.DataSet
            ' Returns a fresh typed dataset on every call.
            Return New ValtatiaGeneric.aSpoolsDataSet
        End Function
        Protected Overrides Sub OnInitialized()

            'Forms definition
            '----------------------------------------------------------------------- 
            m_FormDefinitionDictionary.Add("aSpools", New FormDefinition(Me, New NetAdvantage.SmartParts.aSpoolsFormUserControl, StringResources.aSpoolsName, StringResources.aSpoolsDescription, "NetAdvantage"))
            ' This depends on the Add above, since the aSpools property looks the form up by its
            ' key.
            aSpools.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(aSpools.Site)) 'default standard commands
            '----------------------------------------------------------------------- 

            'Custom New Commands from Library
            '-----------------------------------------------------------------------
            Dim CustomCommand As UICommandDefinition = Nothing
            ' New entries go under the form's ".New" path and View entries under ".View". All four
            ' use the NewRelatedDataUserControl command with EnableInDisplay as the mode.
            CustomCommand = New UICommandDefinition("NewaSpoolTests", "aSpoolTests", aSpools.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            ' Set before the Add so the definition is registered with its permission already in
            ' place. A New entry needs Insert on the related table, and a View entry needs Select.
            CustomCommand.PermissionName = "aSpoolTests.Insert"
            aSpools.UICommandDefinitionContainer.Add(CustomCommand)

            ' The variable is reused, but the previous definition was already added, so
            ' reassigning it does not drop that definition.
            CustomCommand = New UICommandDefinition("ViewaSpoolTests", "aSpoolTests", aSpools.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            CustomCommand.PermissionName = "aSpoolTests.Select"
            aSpools.UICommandDefinitionContainer.Add(CustomCommand)

            CustomCommand = New UICommandDefinition("NewaWelds", "aWelds", aSpools.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            CustomCommand.PermissionName = "aWelds.Insert"
            aSpools.UICommandDefinitionContainer.Add(CustomCommand)

            CustomCommand = New UICommandDefinition("ViewaWelds", "aWelds", aSpools.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            CustomCommand.PermissionName = "aWelds.Select"
            aSpools.UICommandDefinitionContainer.Add(CustomCommand)
            '-----------------------------------------------------------------------

            'Base invoke
            '----------------------------------------------------------------------- 
            MyBase.OnInitialized()
        End Sub
        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                RootForm = aSpools
            End Get
        End Property
        Public ReadOnly Property aSpools() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                aSpools = m_FormDefinitionDictionary("aSpools")
            End Get
        End Property
        'End Standard forms definition

    End Class

End Namespace
