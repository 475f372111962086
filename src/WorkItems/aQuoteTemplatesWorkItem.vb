' Defines the maintenance form for aQuoteTemplates. OnInitialized stores the form definition under
' "aQuoteTemplates", adds the standard form commands for that definition's site and then calls the
' base. RootForm and the aQuoteTemplates property both return that stored entry.
Imports System.Windows.Forms
Imports System.Data


Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants

Imports NetAdvantage.StringResources
Imports ValtatiaGeneric

Namespace WorkItems

    ''' <summary>
    ''' Definicion del formulario para mantenimiento de aQuoteTemplates
    ''' </summary>
    Public Class aQuoteTemplatesWorkItem


        Inherits FormWorkItemBase

#Region " Constructors "

        Public Sub New()

        End Sub

#End Region

        ''' <summary>
        ''' A new aQuoteTemplatesDataSet is created on each call; no instance is cached here.
        ''' </summary>
        Public Overrides Function CreateDataSet() As DataSet
            Return New aQuoteTemplatesDataSet
        End Function


        Protected Overrides Sub OnInitialized()
            ' The next line reads this entry through the aQuoteTemplates property, so the
            ' definition has to be added first.
            Me.m_FormDefinitionDictionary.Add("aQuoteTemplates", New FormDefinition(Me, New NetAdvantage.SmartParts.aQuoteTemplatesFormUserControl(), aQuoteTemplatesName, aQuoteTemplatesDescription, "NetAdvantage"))

            Me.aQuoteTemplates.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(Me.aQuoteTemplates.Site))

            ' The base initialization is called last, after the definition and its commands exist.
            MyBase.OnInitialized()
        End Sub

#Region " Properties "

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return Me.aQuoteTemplates
            End Get
        End Property

        Public ReadOnly Property aQuoteTemplates() As FormDefinition
            Get
                Return Me.m_FormDefinitionDictionary("aQuoteTemplates")
            End Get
        End Property

#End Region


    End Class

End Namespace
