' Sets up the single-form work item for xDefaults. OnInitialized registers the form under
' "xDefaults" and adds its standard form commands before running the base, and RootForm returns
' that same dictionary entry.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems

Public Class xDefaultsWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

    ''' <summary>
    ''' Each call creates a new xDefaultsDataSet.
    ''' </summary>
    Public Overrides Function CreateDataSet() As System.Data.DataSet
        Return New ValtatiaGeneric.xDefaultsDataSet
    End Function

    Protected Overrides Sub OnInitialized()

        m_FormDefinitionDictionary.Add("xDefaults", New FormDefinition(Me, New NetAdvantage.SmartParts.xDefaultsFormUserControl, StringResources.xDefaultsName, StringResources.xDefaultsDescription, "NetAdvantage"))
        ' This reads the entry back through the xDefaults property, so it must follow the Add
        ' above.
        xDefaults.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(xDefaults.Site))

        ' The base runs once the form is registered.
        MyBase.OnInitialized()
    End Sub

#Region " Form Definitions "
    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            Return xDefaults
        End Get
    End Property

    Public ReadOnly Property xDefaults() As FormDefinition
        Get
            Return m_FormDefinitionDictionary.Item("xDefaults")
        End Get
    End Property


#End Region

End Class

End Namespace
