' Sets up the single-form work item for aPartCategories. CreateDataSet supplies a new typed
' aPartCategoriesDataSet. OnInitialized registers the form under the key "aPartCategories", adds
' the standard form commands and then adds a New and a View command for related aParts records.
' RootForm returns the registered entry.
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aPartCategoriesWorkItem
        Inherits FormWorkItemBase

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New aPartCategoriesDataSet
        End Function

        Protected Overrides Sub OnInitialized()
            Me.m_FormDefinitionDictionary.Add("aPartCategories", New FormDefinition(Me, New SmartParts.aPartCategoriesFormUserControl(), StringResources.aPartCategoriesName, _
                     StringResources.aPartCategoriesDescription, "NetAdvantage"))
            ' aPartCategories reads the entry added on the line above, so the order of these two
            ' lines matters.
            aPartCategories.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aPartCategories.Site))
            Dim o_UICommandDefinition As UICommandDefinition = Nothing

            ' New goes under aPartCategories.Site & ".New" with permission "aParts.Insert", and
            ' View goes under ".View" with "aParts.Select". Both use NewRelatedDataUserControl in
            ' DeklaritMode.Update. Each object is added before the variable is reassigned.
            o_UICommandDefinition = New UICommandDefinition("NewaParts", "aParts", aPartCategories.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            o_UICommandDefinition.PermissionName = "aParts.Insert"
            aPartCategories.UICommandDefinitionContainer.Add(o_UICommandDefinition)
            o_UICommandDefinition = New UICommandDefinition("ViewaParts", "aParts", aPartCategories.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            o_UICommandDefinition.PermissionName = "aParts.Select"
            aPartCategories.UICommandDefinitionContainer.Add(o_UICommandDefinition)

            ' The base initialization runs last, once the form and both related commands exist.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return aPartCategories
            End Get
        End Property

        Public ReadOnly Property aPartCategories() As FormDefinition
            Get
                ' The key must match the string used in OnInitialized, and the entry is present
                ' only after that method has run.
                Return Me.m_FormDefinitionDictionary("aPartCategories")
            End Get
        End Property
    End Class
End Namespace
