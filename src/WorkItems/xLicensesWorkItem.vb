Option Strict On
Option Explicit On 


Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts

Namespace WorkItems
	Public Class xLicensesWorkItem

		Inherits FormWorkItemBase


		''' <summary>
		''' Creates and returns the DataSet associated to the requested WorkItem.
		''' </summary>
		''' <remarks>
		''' Note: It is very important to use Option Strict in order to break the code at complilation time if you change the name of a property and forget the relationships.
		''' </remarks>
		Public Overrides Function CreateDataSet() As DataSet
			Return New ValtatiaGeneric.xLicensesDataSet
		End Function


		' Initializes all objects of this WorkItem
		Protected Overrides Sub OnInitialized()
			' The "xLicenses" key must match the one the xLicenses property reads.
			m_FormDefinitionDictionary.Add("xLicenses", New FormDefinition(Me, New xLicensesFormUserControl, StringResources.xLicensesName, StringResources.xLicensesDescription, "NetAdvantage"))
			' This reads the form back through the property, so it must follow the Add above.
			xLicenses.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(xLicenses.Site))

			' Runs only after the form and its commands are registered.
			MyBase.OnInitialized()
		End Sub

		' Set RootForm with the form of this WorkItem
		Public Overrides ReadOnly Property RootForm() As FormDefinition
			Get
				Return xLicenses
			End Get
		End Property
		Public ReadOnly Property xLicenses() As FormDefinition
			Get
				' Finds the form only after OnInitialized has added it, and RootForm depends on
				' that.
				Return m_FormDefinitionDictionary.Item("xLicenses")
			End Get
		End Property
	End Class
End Namespace
