' Defines a form work item for editing a single aReceivedOrder record. It supplies a fresh typed
' dataset and registers one form under the key "aReceivedOrder" during initialization. That form
' is exposed both by name and as the root form.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
    Public Class aReceivedOrderWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

        ' #Region "Standard forms definition"
        Public Overrides Function CreateDataSet() As System.Data.DataSet
            ' A new dataset instance is returned on every call.
            Return New ValtatiaGeneric.aReceivedOrderDataSet
        End Function
        ''' <summary>
        ''' Registration happens first, and the base call comes last, once the form and its commands
        ''' are in place.
        ''' </summary>
        Protected Overrides Sub OnInitialized()

            'Forms definition
            '----------------------------------------------------------------------- 
            m_FormDefinitionDictionary.Add("aReceivedOrder", New FormDefinition(Me, New NetAdvantage.SmartParts.aReceivedOrderFormUserControl, StringResources.aReceivedOrderName, StringResources.aReceivedOrderDescription, "NetAdvantage"))
            ' This must follow the Add above, because the aReceivedOrder property reads the form
            ' back from the dictionary by that key.
            aReceivedOrder.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(aReceivedOrder.Site)) 'default standard commands
            '----------------------------------------------------------------------- 

            'Base invoke
            '----------------------------------------------------------------------- 
            MyBase.OnInitialized()
        End Sub
        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                RootForm = aReceivedOrder
            End Get
        End Property
        Public ReadOnly Property aReceivedOrder() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                aReceivedOrder = m_FormDefinitionDictionary("aReceivedOrder")
            End Get
        End Property
        ' #End Region

    End Class
End Namespace
