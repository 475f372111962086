' Provides a single-form work item for aOrderParts. OnInitialized stores the form in
' m_FormDefinitionDictionary under "aOrderParts", and the aOrderParts and RootForm properties both
' look it up by that key, so they depend on initialization having run first.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts
Namespace WorkItems
    Public Class aOrderPartsWorkItem
        Inherits FormWorkItemBase
        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New ValtatiaGeneric.aOrderPartsDataSet
        End Function
        Protected Overrides Sub OnInitialized()
            m_FormDefinitionDictionary.Add("aOrderParts", New FormDefinition(Me, New aOrderPartsFormUserControl, StringResources.aOrderPartsName, StringResources.aOrderPartsDescription, "NetAdvantage"))
            ' Form commands are attached under the registered form's Site. They are added after
            ' the dictionary entry exists and before the base initialization is called.
            aOrderParts.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aOrderParts.Site))
            MyBase.OnInitialized()
        End Sub
        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return aOrderParts
            End Get
        End Property
        Public ReadOnly Property aOrderParts() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return m_FormDefinitionDictionary("aOrderParts")
            End Get
        End Property
    End Class
End Namespace
