' Sets up the client-supply form work item. It supplies a new typed client-supply dataset and
' registers one form definition under "aClientSupply" with only the standard form commands. The
' aClientSupply and RootForm properties read that entry, so they depend on OnInitialized having
' run.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.CompositeUI.Constants

Namespace WorkItems
Public Class aClientSupplyWorkItem
Inherits FormWorkItemBase

#Region " Methods "

	Public Overrides Function CreateDataSet() As System.Data.DataSet
		Return New ValtatiaGeneric.aClientSupplyDataSet()
	End Function

	Protected Overrides Sub OnInitialized()

		m_FormDefinitionDictionary.Add("aClientSupply", New FormDefinition(Me, New NetAdvantage.SmartParts.aClientSupplyFormUserControl(), StringResources.aClientSupplyName, StringResources.aClientSupplyDescription, "NetAdvantage"))
		Me.aClientSupply.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(Me.aClientSupply.Site))

		MyBase.OnInitialized()

	End Sub

#End Region

#Region " Properties "

	Public ReadOnly Property aClientSupply() As FormDefinition
		Get
			' This key must match the one added in OnInitialized.
			Return m_FormDefinitionDictionary("aClientSupply")
		End Get
	End Property

	Public Overrides ReadOnly Property RootForm() As FormDefinition
		Get
			Return Me.aClientSupply
		End Get
	End Property

#End Region

End Class

End Namespace
