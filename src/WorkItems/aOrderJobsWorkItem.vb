' Provides a single-form work item for aOrderJobs. OnInitialized registers the form under the key
' "aOrderJobs", and both the aOrderJobs and RootForm properties read it back from
' m_FormDefinitionDictionary, so they have nothing to return until initialization has run.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts
Namespace WorkItems
    Public Class aOrderJobsWorkItem
        Inherits FormWorkItemBase
        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New ValtatiaGeneric.aOrderJobsDataSet
        End Function
        Protected Overrides Sub OnInitialized()
            m_FormDefinitionDictionary.Add("aOrderJobs", New FormDefinition(Me, New aOrderJobsFormUserControl, StringResources.aOrderJobsName, StringResources.aOrderJobsDescription, "NetAdvantage"))
            ' Standard form commands are attached under the form's own Site. This happens after
            ' registration, so the property lookup finds the form, and before the base
            ' initialization runs.
            aOrderJobs.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aOrderJobs.Site))
            MyBase.OnInitialized()
        End Sub
        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return aOrderJobs
            End Get
        End Property
        Public ReadOnly Property aOrderJobs() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return m_FormDefinitionDictionary("aOrderJobs")
            End Get
        End Property
    End Class
End Namespace
