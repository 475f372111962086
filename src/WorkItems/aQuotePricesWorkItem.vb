' Hosts the single edit form for aQuotePrices records, backed by a typed aQuotePricesDataSet.
' OnInitialized registers the form definition under the key 'aQuotePrices' and attaches the
' standard form commands at that form's site. Only after that does it run base initialization.
' RootForm and the aQuotePrices property both read that same dictionary entry back.
Imports ValtatiaGeneric
Imports DeklaritLibrary.FormEventEnums
Imports DeklaritLibrary.Utility
Imports NetAdvantage.SmartParts
Imports NetAdvantage.Resources
Imports System.Data
Imports Microsoft.Practices.CompositeUI.WorkItems
Imports Microsoft.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.WinForms

Namespace WorkItems
Public Class aQuotePricesWorkItem
    Inherits FormWorkItemBase


#Region " Create DataSet "

    Public Overrides Function CreateDataSet() As System.Data.DataSet
        ' A new dataset instance is returned on every call.
        Return New ValtatiaGeneric.aQuotePricesDataSet
    End Function

#End Region

#Region " Initialization "

    Protected Overrides Sub OnInitialized()

        m_FormDefinitionDictionary.Add("aQuotePrices", New FormDefinition(Me, _
             New aQuotePricesFormUserControl, StringResources.aQuotePricesName, StringResources.aQuotePricesDescription, "NetAdvantage"))

        ' This line reads the aQuotePrices property, so it must come after the dictionary
        ' registration above.
        aQuotePrices.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(aQuotePrices.Site))

        ' Base initialization runs last, once the form and its commands are in place.
        MyBase.OnInitialized()

    End Sub

#End Region

#Region " Properties "
    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            ' The root form is the one form this work item registers.
            Return aQuotePrices
        End Get
    End Property

    Public ReadOnly Property [aQuotePrices]() As FormDefinition
        Get
            ' The key must match the one used in OnInitialized; before that method runs, there is
            ' no entry to return.
            Return m_FormDefinitionDictionary.Item("aQuotePrices")
        End Get
    End Property


#End Region

End Class
End Namespace
