' Sets up the charge-type form work item. It supplies a new typed charge-type dataset and
' registers one form definition under the key "aChargeType". It then attaches the standard form
' commands plus New and View commands for six related tables. The aChargeType and RootForm
' properties both read that dictionary entry, so they work only after OnInitialized has added it.
' OnInitialized ends by calling the base implementation once every definition is in place.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.CompositeUI.Constants

Namespace WorkItems
Public Class aChargeTypeWorkItem
Inherits FormWorkItemBase

#Region " Methods "

	''' <summary>
	''' Returns a new ValtatiaGeneric.aChargeTypeDataSet on every call, and nothing is cached here.
	''' </summary>
	Public Overrides Function CreateDataSet() As System.Data.DataSet
		Return New ValtatiaGeneric.aChargeTypeDataSet()
	End Function

	Protected Overrides Sub OnInitialized()

		' This key string must match the one read by the aChargeType property. The form is a new
		' aChargeTypeFormUserControl, with its name and description taken from StringResources.
		m_FormDefinitionDictionary.Add("aChargeType", New FormDefinition(Me, New NetAdvantage.SmartParts.aChargeTypeFormUserControl(), StringResources.aChargeTypeName, StringResources.aChargeTypeDescription, "NetAdvantage"))
		' The standard form commands are built for this form definition's Site and added to that
		' definition's own command container.
		Me.aChargeType.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(Me.aChargeType.Site))

		'WorkWith Menu

		Dim item As UICommandDefinition = Nothing

		' Each related table gets a pair of commands. The New entry sits under Site plus ".New"
		' and is gated by the table's Insert permission. The View entry sits under Site plus
		' ".View" and is gated by its Select permission. Both use NewRelatedDataUserControl and
		' DeklaritMode.EnableInDisplay. One variable is reused for all twelve definitions, and
		' each is added before the variable is reassigned, so none is lost.
		item = New UICommandDefinition("NewaHydroHours", "aHydroHours", _
									   Me.aChargeType.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
									   DeklaritMode.EnableInDisplay)
		' PermissionName is set after construction because this constructor overload takes a mode
		' instead of a permission string.
		item.PermissionName = "aHydroHours.Insert"
		Me.aChargeType.UICommandDefinitionContainer.Add(item)

		item = New UICommandDefinition("ViewaHydroHours", "aHydroHours", _
									   Me.aChargeType.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
									   DeklaritMode.EnableInDisplay)
		item.PermissionName = "aHydroHours.Select"
		Me.aChargeType.UICommandDefinitionContainer.Add(item)

		item = New UICommandDefinition("NewaHydroSummary", "aHydroSummary", _
									   Me.aChargeType.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
									   DeklaritMode.EnableInDisplay)
		item.PermissionName = "aHydroSummary.Insert"
		Me.aChargeType.UICommandDefinitionContainer.Add(item)

		item = New UICommandDefinition("ViewaHydroSummary", "aHydroSummary", _
									   Me.aChargeType.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
									   DeklaritMode.EnableInDisplay)
		item.PermissionName = "aHydroSummary.Select"
		Me.aChargeType.UICommandDefinitionContainer.Add(item)

		item = New UICommandDefinition("NewaVariations", "aVariations", _
									   Me.aChargeType.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
									   DeklaritMode.EnableInDisplay)
		item.PermissionName = "aVariations.Insert"
		Me.aChargeType.UICommandDefinitionContainer.Add(item)

		item = New UICommandDefinition("ViewaVariations", "aVariations", _
									   Me.aChargeType.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
									   DeklaritMode.EnableInDisplay)
		item.PermissionName = "aVariations.Select"
		Me.aChargeType.UICommandDefinitionContainer.Add(item)

		item = New UICommandDefinition("NewaVariationsSummary", "aVariationsSummary", _
									   Me.aChargeType.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
									   DeklaritMode.EnableInDisplay)
		item.PermissionName = "aVariationsSummary.Insert"
		Me.aChargeType.UICommandDefinitionContainer.Add(item)

		item = New UICommandDefinition("ViewaVariationsSummary", "aVariationsSummary", _
									   Me.aChargeType.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
									   DeklaritMode.EnableInDisplay)
		item.PermissionName = "aVariationsSummary.Select"
		Me.aChargeType.UICommandDefinitionContainer.Add(item)

		item = New UICommandDefinition("NewaWorkHours", "aWorkHours", _
									   Me.aChargeType.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
									   DeklaritMode.EnableInDisplay)
		item.PermissionName = "aWorkHours.Insert"
		Me.aChargeType.UICommandDefinitionContainer.Add(item)

		item = New UICommandDefinition("ViewaWorkHours", "aWorkHours", _
									   Me.aChargeType.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
									   DeklaritMode.EnableInDisplay)
		item.PermissionName = "aWorkHours.Select"
		Me.aChargeType.UICommandDefinitionContainer.Add(item)

		item = New UICommandDefinition("NewaWorkSummary", "aWorkSummary", _
									   Me.aChargeType.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
									   DeklaritMode.EnableInDisplay)
		item.PermissionName = "aWorkSummary.Insert"
		Me.aChargeType.UICommandDefinitionContainer.Add(item)

		item = New UICommandDefinition("ViewaWorkSummary", "aWorkSummary", _
									   Me.aChargeType.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
									   DeklaritMode.EnableInDisplay)
		item.PermissionName = "aWorkSummary.Select"
		Me.aChargeType.UICommandDefinitionContainer.Add(item)

		' The base implementation is called only after the form entry and all of its commands
		' exist.
		MyBase.OnInitialized()

	End Sub

#End Region

#Region " Properties "

	''' <summary>
	''' Looks up the entry added in OnInitialized; before that call, the key is not yet present.
	''' </summary>
	Public ReadOnly Property aChargeType() As FormDefinition
		Get
			Return m_FormDefinitionDictionary("aChargeType")
		End Get
	End Property

	''' <summary>
	''' RootForm points to the charge-type form, since it is the only form definition this work item
	''' registers.
	''' </summary>
	Public Overrides ReadOnly Property RootForm() As FormDefinition
		Get
			Return Me.aChargeType
		End Get
	End Property

#End Region

End Class

End Namespace
