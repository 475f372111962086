' Sets up the single-form work item for xContacts. It creates the typed data set, registers the
' xContacts form with its standard commands plus two commands that open aEmployeeProcedures data,
' and exposes that form as the root. OnInitialized must register the form before anything reads
' the xContacts property, which is just a dictionary lookup by the same key.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems

Public Class xContactsWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

    ''' <summary>
    ''' Returns a new data set on every call. Nothing is cached here.
    ''' </summary>
    Public Overrides Function CreateDataSet() As System.Data.DataSet
        Return New ValtatiaGeneric.xContactsDataSet
    End Function

    Protected Overrides Sub OnInitialized()

        ' The key "xContacts" must match the lookup in the xContacts property. The next line
        ' already reads through it.
        m_FormDefinitionDictionary.Add("xContacts", New FormDefinition(Me, New NetAdvantage.SmartParts.xContactsFormUserControl, StringResources.xContactsName, StringResources.xContactsDescription, "NetAdvantage"))
        xContacts.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(xContacts.Site))
        Dim uicd As UICommandDefinition

        ' The New and View entries differ only in name, site suffix (.New or .View) and
        ' permission: Insert for New, Select for View.
        uicd = New UICommandDefinition( _
                                "NewaEmployeeProcedures", _
                                "aEmployeeProcedures", _
                                xContacts.Site & ".New", _
                                DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.EnableInDisplay)
        uicd.PermissionName = "aEmployeeProcedures.Insert"
        xContacts.UICommandDefinitionContainer.Add(uicd)


        uicd = New UICommandDefinition( _
                                "ViewaEmployeeProcedures", _
                                "aEmployeeProcedures", _
                                xContacts.Site & ".View", _
                                DeklaritCommands.NewRelatedDataUserControl, Nothing, Deklarit.Practices.CompositeUI.DeklaritMode.EnableInDisplay)
        uicd.PermissionName = "aEmployeeProcedures.Select"
        xContacts.UICommandDefinitionContainer.Add(uicd)

        ' Base initialization runs last, once the form and its commands are registered.
        MyBase.OnInitialized()
    End Sub

#Region " Form Definitions "
    ''' <summary>
    ''' This has an entry to return only after OnInitialized has added "xContacts".
    ''' </summary>
    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            Return xContacts
        End Get
    End Property

    Public ReadOnly Property xContacts() As FormDefinition
        Get
            Return m_FormDefinitionDictionary.Item("xContacts")
        End Get
    End Property


#End Region

End Class

End Namespace
