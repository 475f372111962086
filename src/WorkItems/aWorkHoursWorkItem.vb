' Hosts a single data-entry form for aWorkHours, backed by a typed aWorkHoursDataSet.
' OnInitialized registers the form under the key "aWorkHours" and attaches the standard form
' commands to it. Both RootForm and aWorkHours read that same dictionary entry.
Namespace WorkItems
    Public Class aWorkHoursWorkItem
        Inherits DeKlarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            ' Each call returns a new, empty aWorkHoursDataSet instance.
            Return New ValtatiaGeneric.aWorkHoursDataSet
        End Function

        Protected Overrides Sub OnInitialized()

            ' This must come before the next line, because the aWorkHours property only finds an
            ' entry once it has been added here.
            m_FormDefinitionDictionary.Add("aWorkHours", New DeKlarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, New SmartParts.aWorkHoursFormUserControl(), StringResources.aWorkHoursName, StringResources.aWorkHoursDescription, "NetAdvantage"))

            aWorkHours.UICommandDefinitionContainer.Add(DeKlarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aWorkHours.Site))

            ' The base runs last, so it already sees the registered form and its commands.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As DeKlarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return aWorkHours
            End Get
        End Property

        Public ReadOnly Property aWorkHours() As DeKlarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                ' Looks up the key "aWorkHours", so reading this before OnInitialized has added
                ' the entry finds nothing.
                Return m_FormDefinitionDictionary("aWorkHours")
            End Get
        End Property

    End Class
End Namespace
