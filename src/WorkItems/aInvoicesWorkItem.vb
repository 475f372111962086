' Supplies the typed aInvoices dataset and registers a single form definition under the key
' "aInvoices", which also serves as the root form. OnInitialized must add that entry before
' anything reads the aInvoices or RootForm properties, because both look it up by that key in the
' base dictionary.
Option Strict On
Option Explicit On
Option Infer Off

Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI.Constants


Namespace WorkItems
	Public Class aInvoicesWorkItem
		Inherits FormWorkItemBase


#Region " Custom Dataset Instantiation below here "


		Public Overrides Function CreateDataSet() As DataSet

			Return New ValtatiaGeneric.aInvoicesDataSet


		End Function


		Protected Overrides Sub OnInitialized()

			' The form is registered before the base call so that base initialization sees it. Its
			' Site then scopes the standard form commands added next.
			MyBase.m_FormDefinitionDictionary.Add("aInvoices", New FormDefinition(Me, New NetAdvantage.SmartParts.aInvoicesFormUserControl, StringResources.aInvoicesName, StringResources.aInvoicesDescription, "NetAdvantage"))

			Me.aInvoices.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(aInvoices.Site))

			MyBase.OnInitialized()

		End Sub

#End Region

		Public Overrides ReadOnly Property RootForm() As FormDefinition
			Get
				Return aInvoices
			End Get
		End Property

		Public ReadOnly Property aInvoices() As FormDefinition
			Get
				Return MyBase.m_FormDefinitionDictionary("aInvoices")
			End Get
		End Property


	End Class

End Namespace
