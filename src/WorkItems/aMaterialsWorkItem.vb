' Supplies the aMaterials form work item: it creates the aMaterialsDataSet and, on initialization,
' registers the aMaterials form definition, attaches the standard form commands and adds two
' commands that open aJobs data from that form.
Imports Deklarit.Practices.CompositeUI

Imports DeKlarit.Resources.Resources
Imports NetAdvantage.SmartParts
Imports ValtatiaGeneric

Namespace WorkItems
    Public Class aMaterialsWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New aMaterialsDataSet
        End Function

        Protected Overrides Sub OnInitialized()

            ' Must come first, since the aMaterials property and RootForm only look up this key in
            ' m_FormDefinitionDictionary.
            Me.m_FormDefinitionDictionary.Add("aMaterials", _
            New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, New aMaterialsFormUserControl, StringResources.aMaterialsName, StringResources.aMaterialsDescription, "NetAdvantage"))

            Me.aMaterials.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(Me.aMaterials.Site))
            ' The variable is reused; each command is fully configured and added before it is
            ' reassigned, so two distinct definitions reach the container.
            Dim cmnd As UICommandDefinition = Nothing
            ' NewaJobs uses the form's ".New" path with the aJobs.Insert permission, and ViewaJobs
            ' below uses ".View" with aJobs.Select; both run NewRelatedDataUserControl.
            cmnd = New UICommandDefinition("NewaJobs", "aJobs", Me.aMaterials.Site + ".New", DeklaritCommands.NewRelatedDataUserControl)
            cmnd.PermissionName = "aJobs.Insert"
            Me.aMaterials.UICommandDefinitionContainer.Add(cmnd)
            cmnd = New UICommandDefinition("ViewaJobs", "aJobs", Me.aMaterials.Site + ".View", DeklaritCommands.NewRelatedDataUserControl)
            cmnd.PermissionName = "aJobs.Select"
            Me.aMaterials.UICommandDefinitionContainer.Add(cmnd)
            ' Base initialization runs only after both related commands are attached.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.aMaterials
            End Get
        End Property

        Public ReadOnly Property aMaterials() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.m_FormDefinitionDictionary("aMaterials")
            End Get
        End Property
   End Class
End Namespace
