' Sets up the single-form work item for xCountries. It supplies a typed data set, registers the
' xCountries form with its standard form commands, and adds two commands that open related
' xAddresses data. RootForm and the xCountries property both read the form back from the
' dictionary under "xCountries", so they rely on OnInitialized having run first.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems

Public Class xCountriesWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

    ''' <summary>
    ''' Each call hands back a new xCountriesDataSet.
    ''' </summary>
    Public Overrides Function CreateDataSet() As System.Data.DataSet
        Return New ValtatiaGeneric.xCountriesDataSet
    End Function

    Protected Overrides Sub OnInitialized()

        ' Registered under "xCountries", the key the xCountries property looks up. The next line
        ' already uses that property.
        m_FormDefinitionDictionary.Add("xCountries", New FormDefinition(Me, New NetAdvantage.SmartParts.xCountriesFormUserControl, StringResources.xCountriesName, StringResources.xCountriesDescription, "NetAdvantage"))
        xCountries.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(xCountries.Site))
        Dim uicd As UICommandDefinition

        ' NewxAddresses goes under ".New" with the xAddresses.Insert permission, and
        ' ViewxAddresses goes under ".View" with xAddresses.Select.
        uicd = New UICommandDefinition( _
                                "NewxAddresses", _
                                "xAddresses", _
                                xCountries.Site & ".New", _
                                DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.EnableInDisplay)
        uicd.PermissionName = "xAddresses.Insert"
        xCountries.UICommandDefinitionContainer.Add(uicd)


        uicd = New UICommandDefinition( _
                                "ViewxAddresses", _
                                "xAddresses", _
                                xCountries.Site & ".View", _
                                DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.EnableInDisplay)
        uicd.PermissionName = "xAddresses.Select"
        xCountries.UICommandDefinitionContainer.Add(uicd)

        ' The base runs after this form's definitions and commands are in place.
        MyBase.OnInitialized()
    End Sub

#Region " Form Definitions "
    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            Return xCountries
        End Get
    End Property

    ''' <summary>
    ''' This is a plain lookup by key, so its result depends on the entry added in OnInitialized.
    ''' </summary>
    Public ReadOnly Property xCountries() As FormDefinition
        Get
            Return m_FormDefinitionDictionary.Item("xCountries")
        End Get
    End Property


#End Region

End Class

End Namespace
