Imports System.Data
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.WorkItems

Imports ValtatiaGeneric


Namespace WorkItems
''' <summary>
''' Entry form work item for a single aTraceability record.
''' </summary>
Public Class aTraceabilityWorkItem
    Inherits FormWorkItemBase

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Each call returns a new dataset. Nothing is cached here.
    ''' </summary>
    Public Overrides Function CreateDataSet() As DataSet
        ' we create a strongly typed dataset
        Return New aTraceabilityDataSet
    End Function

    ''' <summary>
    ''' The form must be in the dictionary before the commands line, which reads it back through the
    ''' aTraceability property. Both places use the key "aTraceability".
    ''' </summary>
    Protected Overloads Overrides Sub OnInitialized()
        ' we add all the possible forms here
        m_FormDefinitionDictionary.Add("aTraceability", _
                            New FormDefinition(Me, New SmartParts.aTraceabilityFormUserControl, _
                               StringResources.aTraceabilityName, StringResources.aTraceabilityDescription, _
                               "NetAdvantage"))
        ' add the standard form commands, keyed by the root form's site
        Me.aTraceability.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(aTraceability.Site))

        ' now call the base method to build the UI
        MyBase.OnInitialized()
    End Sub

    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            Return Me.aTraceability
        End Get
    End Property

    Public ReadOnly Property aTraceability() As FormDefinition
        Get
            ' The entry exists only after OnInitialized has added it.
            Return m_FormDefinitionDictionary.Item("aTraceability")
        End Get
    End Property

End Class
End Namespace
