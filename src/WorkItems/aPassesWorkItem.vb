' Hosts the single-record form for aPasses. OnInitialized registers the form definition under
' "aPasses", adds the standard form commands and calls the base last. RootForm and the aPasses
' property both read that entry, so they depend on OnInitialized having run.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports DeKlarit.Resources


Namespace WorkItems
#Region "aPassesWorkItem"
Public Class aPassesWorkItem
    Inherits FormWorkItemBase

    Public Overrides Function CreateDataSet() As System.Data.DataSet
        Return New ValtatiaGeneric.aPassesDataSet
    End Function

    Protected Overrides Sub OnInitialized()
        Dim definition As FormDefinition
        definition = New FormDefinition(Me, New NetAdvantage.SmartParts.aPassesFormUserControl, StringResources.aPassesName, StringResources.aPassesDescription, "NetAdvantage")
        ' The key must match the one the aPasses property reads.
        m_FormDefinitionDictionary.Add("aPasses", definition)

        ' Add Standard Commands
        aPasses.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aPasses.Site))


        MyBase.OnInitialized()
    End Sub


    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            Return (aPasses)
        End Get
    End Property

    Public ReadOnly Property aPasses() As FormDefinition
        Get
            Return (m_FormDefinitionDictionary("aPasses"))
        End Get
    End Property


End Class
#End Region
End Namespace
