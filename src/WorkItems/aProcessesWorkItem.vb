' Builds the single-form work item for aProcesses records: CreateDataSet returns a new
' aProcessesDataSet. OnInitialized registers one form definition under the key "aProcesses" with
' the standard form commands before running the base initialization. RootForm and aProcesses both
' read that entry, so they resolve only after OnInitialized.
Imports Deklarit.Practices.CompositeUI

Namespace WorkItems
    Public Class aProcessesWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New ValtatiaGeneric.aProcessesDataSet
        End Function

        Protected Overrides Sub OnInitialized()
            ' This must come before the next line, which reads the entry back through the
            ' aProcesses property.
            Me.m_FormDefinitionDictionary.Add("aProcesses", New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, New NetAdvantage.SmartParts.aProcessesFormUserControl(), StringResources.aProcessesName, StringResources.aProcessesDescription, "NetAdvantage"))
            aProcesses.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aProcesses.Site))

            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.aProcesses
            End Get
        End Property

        Public ReadOnly Property aProcesses() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.m_FormDefinitionDictionary("aProcesses")
            End Get
        End Property
    End Class
End Namespace
