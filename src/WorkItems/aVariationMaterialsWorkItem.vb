Imports System.Data
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.WorkItems

Imports ValtatiaGeneric


Namespace WorkItems
''' <summary>
''' Entry form work item for a single aVariationMaterials record.
''' </summary>
Public Class aVariationMaterialsWorkItem
    Inherits FormWorkItemBase

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Each call returns a new dataset. Nothing is cached here.
    ''' </summary>
    Public Overrides Function CreateDataSet() As DataSet
        ' we create a strongly typed dataset
        Return New aVariationMaterialsDataSet
    End Function

    ''' <summary>
    ''' The form must be in the dictionary before the commands line, which reads it back through the
    ''' aVariationMaterials property. Both places use the key "aVariationMaterials".
    ''' </summary>
    Protected Overloads Overrides Sub OnInitialized()
        ' we add all the possible forms here
        m_FormDefinitionDictionary.Add("aVariationMaterials", _
                            New FormDefinition(Me, New SmartParts.aVariationMaterialsFormUserControl, _
                               StringResources.aVariationMaterialsName, StringResources.aVariationMaterialsDescription, _
                               "NetAdvantage"))
        ' add the standard form commands, keyed by the root form's site
        Me.aVariationMaterials.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(aVariationMaterials.Site))

        ' now call the base method to build the UI
        MyBase.OnInitialized()
    End Sub

    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            Return Me.aVariationMaterials
        End Get
    End Property

    Public ReadOnly Property aVariationMaterials() As FormDefinition
        Get
            ' The entry exists only after OnInitialized has added it.
            Return m_FormDefinitionDictionary.Item("aVariationMaterials")
        End Get
    End Property

End Class
End Namespace
