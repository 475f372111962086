' Sets up the single-form work item for aOrderSuppliers. CreateDataSet supplies a new typed
' aOrderSuppliersDataSet. OnInitialized registers the form under the key "aOrderSuppliers"
' together with the standard form commands. RootForm returns that same dictionary entry.
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aOrderSuppliersWorkItem
        Inherits FormWorkItemBase

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New aOrderSuppliersDataSet
        End Function

        Protected Overrides Sub OnInitialized()
            Me.m_FormDefinitionDictionary.Add("aOrderSuppliers", New FormDefinition(Me, New SmartParts.aOrderSuppliersFormUserControl(), StringResources.aOrderSuppliersName, _
                     StringResources.aOrderSuppliersDescription, "NetAdvantage"))
            aOrderSuppliers.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aOrderSuppliers.Site))

            ' The base initialization runs last, after the form entry and its commands are already
            ' in the dictionary.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return aOrderSuppliers
            End Get
        End Property

        Public ReadOnly Property aOrderSuppliers() As FormDefinition
            Get
                ' The key must match the one added in OnInitialized, and the entry exists only
                ' once that method has run.
                Return Me.m_FormDefinitionDictionary("aOrderSuppliers")
            End Get
        End Property
    End Class
End Namespace
