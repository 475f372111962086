' Hosts the edit form for aQuoteSections records over a typed aQuoteSectionsDataSet, and lets that
' form open related aQuotes data. OnInitialized registers the form under the key 'aQuoteSections'
' and adds the standard form commands. It then adds two commands that open a related aQuotes user
' control, one under the form's New path and one under its View path. Base initialization runs
' only after these steps.
Imports ValtatiaGeneric
Imports DeklaritLibrary.FormEventEnums
Imports DeklaritLibrary.Utility
Imports NetAdvantage.SmartParts
Imports NetAdvantage.Resources
Imports System.Data
Imports Microsoft.Practices.CompositeUI.WorkItems
Imports Microsoft.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.WinForms

Namespace WorkItems
Public Class aQuoteSectionsWorkItem
    Inherits FormWorkItemBase


#Region " Create DataSet "

    Public Overrides Function CreateDataSet() As System.Data.DataSet
        ' Each call builds a new, empty typed dataset.
        Return New ValtatiaGeneric.aQuoteSectionsDataSet
    End Function

#End Region

#Region " Initialization "

    Protected Overrides Sub OnInitialized()

        m_FormDefinitionDictionary.Add("aQuoteSections", New FormDefinition(Me, _
             New aQuoteSectionsFormUserControl, StringResources.aQuoteSectionsName, StringResources.aQuoteSectionsDescription, "NetAdvantage"))

        ' This line reads the property that looks up the entry registered just above, so the
        ' dictionary Add must stay first.
        aQuoteSections.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(aQuoteSections.Site))

        ' Add child form New commands
        Dim cmd As UICommandDefinition = Nothing
        ' Both child commands use NewRelatedDataUserControl and EnableInDisplay; they differ only
        ' in name, site path and permission.
        cmd = New UICommandDefinition("NewaQuotes", "aQuotes", _
        aQuoteSections.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
        DeklaritMode.EnableInDisplay)
        ' Creating aQuotes from this form needs the aQuotes Insert right, not an aQuoteSections
        ' one.
        cmd.PermissionName = "aQuotes.Insert"
        ' The definition is added before cmd is reassigned, so the container holds this object and
        ' the next one as separate entries.
        aQuoteSections.UICommandDefinitionContainer.Add(cmd)

        ' Add child form View commands
        cmd = New UICommandDefinition("ViewaQuotes", "aQuotes", _
        aQuoteSections.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, _
        DeklaritMode.EnableInDisplay)
        ' Opening the aQuotes view needs only the aQuotes Select right.
        cmd.PermissionName = "aQuotes.Select"
        aQuoteSections.UICommandDefinitionContainer.Add(cmd)

        ' Base initialization runs only once the form and all of its commands are registered.
        MyBase.OnInitialized()

    End Sub

#End Region

#Region " Properties "
    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            Return aQuoteSections
        End Get
    End Property

    Public ReadOnly Property [aQuoteSections]() As FormDefinition
        Get
            ' This uses the same key as OnInitialized, and RootForm returns this entry as well.
            Return m_FormDefinitionDictionary.Item("aQuoteSections")
        End Get
    End Property


#End Region

End Class
End Namespace
