' Defines the maintenance form for aQuotes. OnInitialized adds the form definition under
' "aQuotes", gives it the standard form commands and then calls the base initialization. RootForm
' and aQuotes both return that entry.
Imports System.Windows.Forms
Imports System.Data


Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants

Imports NetAdvantage.StringResources
Imports ValtatiaGeneric

Namespace WorkItems

    ''' <summary>
    ''' Definicion del formulario para mantenimiento de aQuotes
    ''' </summary>
    Public Class aQuotesWorkItem


        Inherits FormWorkItemBase

#Region " Constructors "

        Public Sub New()

        End Sub

#End Region

        ''' <summary>
        ''' Each call creates a new aQuotesDataSet.
        ''' </summary>
        Public Overrides Function CreateDataSet() As DataSet
            Return New aQuotesDataSet
        End Function


        Protected Overrides Sub OnInitialized()
            ' The definition must be stored before the next line, which looks it up through the
            ' aQuotes property.
            Me.m_FormDefinitionDictionary.Add("aQuotes", New FormDefinition(Me, New NetAdvantage.SmartParts.aQuotesFormUserControl(), aQuotesName, aQuotesDescription, "NetAdvantage"))

            Me.aQuotes.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(Me.aQuotes.Site))

            ' The base call comes after the form and its commands are registered.
            MyBase.OnInitialized()
        End Sub

#Region " Properties "

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return Me.aQuotes
            End Get
        End Property

        Public ReadOnly Property aQuotes() As FormDefinition
            Get
                Return Me.m_FormDefinitionDictionary("aQuotes")
            End Get
        End Property

#End Region


    End Class

End Namespace
