' Builds the single-form work item for aQuoteMaterials records: CreateDataSet returns a new
' aQuoteMaterialsDataSet. OnInitialized registers one form definition under the key
' "aQuoteMaterials" with the standard form commands, then runs the base initialization. RootForm
' and aQuoteMaterials both read that entry, so they resolve only after OnInitialized.
Imports Deklarit.Practices.CompositeUI

Namespace WorkItems
    Public Class aQuoteMaterialsWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New ValtatiaGeneric.aQuoteMaterialsDataSet
        End Function

        Protected Overrides Sub OnInitialized()
            ' The next line reads this entry back through the aQuoteMaterials property, so the Add
            ' must come first.
            Me.m_FormDefinitionDictionary.Add("aQuoteMaterials", New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, New NetAdvantage.SmartParts.aQuoteMaterialsFormUserControl(), StringResources.aQuoteMaterialsName, StringResources.aQuoteMaterialsDescription, "NetAdvantage"))
            aQuoteMaterials.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aQuoteMaterials.Site))

            ' This runs only once the form definition and its commands are in place.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.aQuoteMaterials
            End Get
        End Property

        Public ReadOnly Property aQuoteMaterials() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.m_FormDefinitionDictionary("aQuoteMaterials")
            End Get
        End Property
    End Class
End Namespace
