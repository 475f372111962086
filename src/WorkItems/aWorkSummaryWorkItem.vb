' Hosts one data-entry form for aWorkSummary, backed by a typed aWorkSummaryDataSet. OnInitialized
' registers the form under the key "aWorkSummary" and adds the standard form commands to it.
' RootForm and aWorkSummary both return that one dictionary entry.
Namespace WorkItems
    Public Class aWorkSummaryWorkItem
        Inherits DeKlarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            ' Returns a new, empty aWorkSummaryDataSet on each call.
            Return New ValtatiaGeneric.aWorkSummaryDataSet
        End Function

        Protected Overrides Sub OnInitialized()

            ' This has to come first, because the next line reads the entry through the
            ' aWorkSummary property.
            m_FormDefinitionDictionary.Add("aWorkSummary", New DeKlarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, New SmartParts.aWorkSummaryFormUserControl(), StringResources.aWorkSummaryName, StringResources.aWorkSummaryDescription, "NetAdvantage"))

            aWorkSummary.UICommandDefinitionContainer.Add(DeKlarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aWorkSummary.Site))

            ' Base initialization runs after the form and its commands exist.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As DeKlarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return aWorkSummary
            End Get
        End Property

        Public ReadOnly Property aWorkSummary() As DeKlarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                ' Reading this before OnInitialized finds no "aWorkSummary" entry in the
                ' dictionary.
                Return m_FormDefinitionDictionary("aWorkSummary")
            End Get
        End Property

    End Class
End Namespace
