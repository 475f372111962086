' Hosts the single-record form for aParts. CreateDataSet supplies an empty typed aParts dataset.
' OnInitialized first registers one FormDefinition under the key "aParts", then gives it the
' standard form commands and eight commands that open related-data controls, and only then calls
' the base. The aParts and RootForm properties read that dictionary entry, so they work only after
' OnInitialized has added it.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports DeKlarit.Resources


Namespace WorkItems
#Region "aPartsWorkItem"
Public Class aPartsWorkItem
    Inherits FormWorkItemBase

    ''' <summary>
    ''' Each call returns a fresh dataset, so callers never share rows through this method.
    ''' </summary>
    Public Overrides Function CreateDataSet() As System.Data.DataSet
        Return New ValtatiaGeneric.aPartsDataSet
    End Function

    Protected Overrides Sub OnInitialized()
        Dim definition As FormDefinition
        ' The definition binds this work item to a new aPartsFormUserControl, with its localized
        ' name and description.
        definition = New FormDefinition(Me, New NetAdvantage.SmartParts.aPartsFormUserControl, StringResources.aPartsName, StringResources.aPartsDescription, "NetAdvantage")
        ' The key "aParts" must match the one the aParts property reads, and this Add must come
        ' before any use of aParts further down.
        m_FormDefinitionDictionary.Add("aParts", definition)

        ' Add Standard Commands
        aParts.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aParts.Site))

        ' Add Connection Point Commands
        Dim uicommandDefinitionn As Deklarit.Practices.CompositeUI.UICommandDefinition = Nothing
        ' Each related table gets a pair of commands: one under Site & ".New" gated by its Insert
        ' permission, and one under Site & ".View" gated by its Select permission. Both use
        ' NewRelatedDataUserControl and DeklaritMode.Update. The single variable is reassigned for
        ' each pair, and each Add has already taken the current object before the next assignment.
        uicommandDefinitionn = New Deklarit.Practices.CompositeUI.UICommandDefinition("NewaInventory", "aInventory", aParts.Site & ".New", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.Update)
        uicommandDefinitionn.PermissionName = "aInventory.Insert"
        aParts.UICommandDefinitionContainer.Add(uicommandDefinitionn)

        uicommandDefinitionn = New Deklarit.Practices.CompositeUI.UICommandDefinition("ViewaInventory", "aInventory", aParts.Site & ".View", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.Update)
        uicommandDefinitionn.PermissionName = "aInventory.Select"
        aParts.UICommandDefinitionContainer.Add(uicommandDefinitionn)

        uicommandDefinitionn = New Deklarit.Practices.CompositeUI.UICommandDefinition("NewaJobParts", "aJobParts", aParts.Site & ".New", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.Update)
        uicommandDefinitionn.PermissionName = "aJobParts.Insert"
        aParts.UICommandDefinitionContainer.Add(uicommandDefinitionn)

        uicommandDefinitionn = New Deklarit.Practices.CompositeUI.UICommandDefinition("ViewaJobParts", "aJobParts", aParts.Site & ".View", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.Update)
        uicommandDefinitionn.PermissionName = "aJobParts.Select"
        aParts.UICommandDefinitionContainer.Add(uicommandDefinitionn)

        uicommandDefinitionn = New Deklarit.Practices.CompositeUI.UICommandDefinition("NewaOrderParts", "aOrderParts", aParts.Site & ".New", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.Update)
        uicommandDefinitionn.PermissionName = "aOrderParts.Insert"
        aParts.UICommandDefinitionContainer.Add(uicommandDefinitionn)

        uicommandDefinitionn = New Deklarit.Practices.CompositeUI.UICommandDefinition("ViewaOrderParts", "aOrderParts", aParts.Site & ".View", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.Update)
        uicommandDefinitionn.PermissionName = "aOrderParts.Select"
        aParts.UICommandDefinitionContainer.Add(uicommandDefinitionn)

        uicommandDefinitionn = New Deklarit.Practices.CompositeUI.UICommandDefinition("NewaQuoteMaterials", "aQuoteMaterials", aParts.Site & ".New", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.Update)
        uicommandDefinitionn.PermissionName = "aQuoteMaterials.Insert"
        aParts.UICommandDefinitionContainer.Add(uicommandDefinitionn)

        uicommandDefinitionn = New Deklarit.Practices.CompositeUI.UICommandDefinition("ViewaQuoteMaterials", "aQuoteMaterials", aParts.Site & ".View", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.Update)
        uicommandDefinitionn.PermissionName = "aQuoteMaterials.Select"
        aParts.UICommandDefinitionContainer.Add(uicommandDefinitionn)


        ' The base runs last, so by the time it runs the form definition and all its commands are
        ' already in place.
        MyBase.OnInitialized()
    End Sub


    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            ' This work item has only one form, so the root is that same aParts definition.
            Return (aParts)
        End Get
    End Property

    Public ReadOnly Property aParts() As FormDefinition
        Get
            ' The lookup depends on the entry that OnInitialized adds under the same key.
            Return (m_FormDefinitionDictionary("aParts"))
        End Get
    End Property


End Class
#End Region
End Namespace
