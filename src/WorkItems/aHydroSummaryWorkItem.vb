' Supplies the typed aHydroSummary dataset and registers a single form definition under the key
' "aHydroSummary", which also serves as the root form. OnInitialized must add that entry before
' anything reads the aHydroSummary or RootForm properties, because both look it up by that key in
' the base dictionary.
Option Strict On
Option Explicit On
Option Infer Off

Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI.Constants


Namespace WorkItems
	Public Class aHydroSummaryWorkItem
		Inherits FormWorkItemBase


#Region " Custom Dataset Instantiation below here "


		Public Overrides Function CreateDataSet() As DataSet

			Return New ValtatiaGeneric.aHydroSummaryDataSet


		End Function


		Protected Overrides Sub OnInitialized()

			' The form is registered before the base call so that base initialization sees it. Its
			' Site then scopes the standard form commands added next.
			MyBase.m_FormDefinitionDictionary.Add("aHydroSummary", New FormDefinition(Me, New NetAdvantage.SmartParts.aHydroSummaryFormUserControl, StringResources.aHydroSummaryName, StringResources.aHydroSummaryDescription, "NetAdvantage"))

			Me.aHydroSummary.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(aHydroSummary.Site))

			MyBase.OnInitialized()

		End Sub

#End Region

		Public Overrides ReadOnly Property RootForm() As FormDefinition
			Get
				Return aHydroSummary
			End Get
		End Property

		Public ReadOnly Property aHydroSummary() As FormDefinition
			Get
				Return MyBase.m_FormDefinitionDictionary("aHydroSummary")
			End Get
		End Property


	End Class

End Namespace
