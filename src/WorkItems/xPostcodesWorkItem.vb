Option Strict On
Option Explicit On 


Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts

Namespace WorkItems
	Public Class xPostcodesWorkItem

		Inherits FormWorkItemBase


		''' <summary>
		''' Creates and returns the DataSet associated to the requested WorkItem.
		''' </summary>
		''' <remarks>
		''' Note: It is very important to use Option Strict in order to break the code at complilation time if you change the name of a property and forget the relationships.
		''' </remarks>
		Public Overrides Function CreateDataSet() As DataSet
			Return New ValtatiaGeneric.xPostcodesDataSet
		End Function


		' Initializes all objects of this WorkItem
		Protected Overrides Sub OnInitialized()
			' The "xPostcodes" key must match the one the xPostcodes property reads.
			m_FormDefinitionDictionary.Add("xPostcodes", New FormDefinition(Me, New xPostcodesFormUserControl, StringResources.xPostcodesName, StringResources.xPostcodesDescription, "NetAdvantage"))
			' This reads the form back through the property, so it must follow the Add above.
			xPostcodes.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(xPostcodes.Site))

            ' One variable holds each command in turn, and each Add receives its own new instance.
            Dim _uiCommandDefinition As UICommandDefinition = Nothing

            ' This related-record command goes under Site & ".New" and checks xAddresses.Insert,
            ' not an xPostcodes permission.
            _uiCommandDefinition = New UICommandDefinition("NewxAddresses", "xAddresses", xPostcodes.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, CType(2, DeklaritMode))
            _uiCommandDefinition.PermissionName = "xAddresses.Insert"
            xPostcodes.UICommandDefinitionContainer.Add(_uiCommandDefinition)

            ' The matching view command goes under Site & ".View" and needs xAddresses.Select.
            _uiCommandDefinition = New UICommandDefinition("ViewxAddresses", "xAddresses", xPostcodes.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, CType(2, DeklaritMode))
            _uiCommandDefinition.PermissionName = "xAddresses.Select"
            xPostcodes.UICommandDefinitionContainer.Add(_uiCommandDefinition)

			' Runs only after the form and all its commands are registered.
			MyBase.OnInitialized()
		End Sub

		' Set RootForm with the form of this WorkItem
		Public Overrides ReadOnly Property RootForm() As FormDefinition
			Get
				Return xPostcodes
			End Get
		End Property
		Public ReadOnly Property xPostcodes() As FormDefinition
			Get
				' Finds the form only after OnInitialized has added it, and RootForm depends on
				' that.
				Return m_FormDefinitionDictionary.Item("xPostcodes")
			End Get
		End Property
	End Class
End Namespace
