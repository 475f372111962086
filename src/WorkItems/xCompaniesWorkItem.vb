' Defines the single-form work item for xCompanies. OnInitialized registers one form under the key
' "xCompanies", adds the standard form commands, then adds a New and a View command for each of
' aJobs, xAddresses and xContacts before base initialization. CreateDataSet returns a new typed
' dataset per call. RootForm and the xCompanies property both read the registered entry by key, so
' they need OnInitialized to have run first.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class xCompaniesWorkItem
    Inherits FormWorkItemBase

    Public Overrides Function CreateDataSet() As System.Data.DataSet
        Return New ValtatiaGeneric.xCompaniesDataSet
    End Function

    Protected Overrides Sub OnInitialized()
        ' The key must match the one the xCompanies property looks up.
        m_FormDefinitionDictionary.Add("xCompanies", _
                    New FormDefinition(Me, New SmartParts.xCompaniesFormUserControl, StringResources.xCompaniesName, StringResources.xCompaniesDescription, "NetAdvantage"))
        xCompanies.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(xCompanies.Site))
        ' One variable is reused for six definitions. Each New makes a separate object that is
        ' added before the variable is reassigned, so the container keeps all six.
        Dim commandDef As UICommandDefinition = Nothing
        ' Each related table gets a pair: the '.New' entry checks that table's Insert permission
        ' and the '.View' entry its Select permission. The permission is set through
        ' PermissionName because the last constructor argument carries EnableInDisplay.
        commandDef = New UICommandDefinition( _
                    "NewaJobs", "aJobs", xCompanies.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
        commandDef.PermissionName = "aJobs.Insert"
        xCompanies.UICommandDefinitionContainer.Add(commandDef)
        commandDef = New UICommandDefinition( _
                    "ViewaJobs", "aJobs", xCompanies.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
        commandDef.PermissionName = "aJobs.Select"
        xCompanies.UICommandDefinitionContainer.Add(commandDef)
        commandDef = New UICommandDefinition( _
                    "NewxAddresses", "xAddresses", xCompanies.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
        commandDef.PermissionName = "xAddresses.Insert"
        xCompanies.UICommandDefinitionContainer.Add(commandDef)
        commandDef = New UICommandDefinition( _
                    "ViewxAddresses", "xAddresses", xCompanies.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
        commandDef.PermissionName = "xAddresses.Select"
        xCompanies.UICommandDefinitionContainer.Add(commandDef)
        commandDef = New UICommandDefinition( _
                    "NewxContacts", "xContacts", xCompanies.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
        commandDef.PermissionName = "xContacts.Insert"
        xCompanies.UICommandDefinitionContainer.Add(commandDef)
        commandDef = New UICommandDefinition( _
                    "ViewxContacts", "xContacts", xCompanies.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
        commandDef.PermissionName = "xContacts.Select"
        xCompanies.UICommandDefinitionContainer.Add(commandDef)
        ' Called last, so the base runs with the form and all six related commands already
        ' registered.
        MyBase.OnInitialized()
    End Sub

    Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            Return xCompanies
        End Get
    End Property
    Public ReadOnly Property xCompanies() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            Return m_FormDefinitionDictionary("xCompanies")
        End Get
    End Property
End Class
End Namespace
