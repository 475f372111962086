Option Strict On
Option Explicit On 



Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts

Namespace WorkItems
	Public Class xLicenseServerWorkItem

		Inherits FormWorkItemBase


		''' <summary>
		''' Creates and returns the DataSet associated to the requested WorkItem.
		''' </summary>
		''' <remarks>
		''' Note: It is very important to use Option Strict in order to break the code at complilation time if you change the name of a property and forget the relationships.
		''' </remarks>
		Public Overrides Function CreateDataSet() As DataSet
			Return New ValtatiaGeneric.xLicenseServerDataSet
		End Function


		' Initializes all objects of this WorkItem
		Protected Overrides Sub OnInitialized()
			' The "xLicenseServer" key must match the one the xLicenseServer property reads.
			m_FormDefinitionDictionary.Add("xLicenseServer", New FormDefinition(Me, New xLicenseServerFormUserControl, StringResources.xLicenseServerName, StringResources.xLicenseServerDescription, "NetAdvantage"))
			' This reads the form back through the property, so it must follow the Add above.
			xLicenseServer.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(xLicenseServer.Site))

			' Runs only after the form and its commands are registered.
			MyBase.OnInitialized()
		End Sub

		' Set RootForm with the form of this WorkItem
		Public Overrides ReadOnly Property RootForm() As FormDefinition
			Get
				Return xLicenseServer
			End Get
		End Property
		Public ReadOnly Property xLicenseServer() As FormDefinition
			Get
				' Finds the form only after OnInitialized has added it, and RootForm depends on
				' that.
				Return m_FormDefinitionDictionary.Item("xLicenseServer")
			End Get
		End Property
	End Class
End Namespace
