' Supplies the aLocations form work item: it creates the aLocationsDataSet and, on initialization,
' registers the aLocations form definition, adds the standard form commands and then two commands
' that open aInventory data from that form.
Imports Deklarit.Practices.CompositeUI

Imports DeKlarit.Resources.Resources
Imports NetAdvantage.SmartParts
Imports ValtatiaGeneric

Namespace WorkItems
    Public Class aLocationsWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New aLocationsDataSet
        End Function

        Protected Overrides Sub OnInitialized()

            ' This must precede every read of the aLocations property below, because that property
            ' and RootForm only look up this key.
            Me.m_FormDefinitionDictionary.Add("aLocations", _
            New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, New aLocationsFormUserControl, StringResources.aLocationsName, StringResources.aLocationsDescription, "NetAdvantage"))

            Me.aLocations.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(Me.aLocations.Site))
            ' One variable serves both related commands; each is configured and added before the
            ' variable is reassigned, so the container receives two separate objects.
            Dim cmnd As UICommandDefinition = Nothing
            ' NewaInventory sits on the form's ".New" path and requires aInventory.Insert, while
            ' ViewaInventory below sits on ".View" and requires aInventory.Select; both use
            ' NewRelatedDataUserControl.
            cmnd = New UICommandDefinition("NewaInventory", "aInventory", Me.aLocations.Site + ".New", DeklaritCommands.NewRelatedDataUserControl)
            cmnd.PermissionName = "aInventory.Insert"
            Me.aLocations.UICommandDefinitionContainer.Add(cmnd)
            cmnd = New UICommandDefinition("ViewaInventory", "aInventory", Me.aLocations.Site + ".View", DeklaritCommands.NewRelatedDataUserControl)
            cmnd.PermissionName = "aInventory.Select"
            Me.aLocations.UICommandDefinitionContainer.Add(cmnd)
            ' Base initialization is called only after all commands are attached.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.aLocations
            End Get
        End Property

        Public ReadOnly Property aLocations() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.m_FormDefinitionDictionary("aLocations")
            End Get
        End Property
   End Class
End Namespace
