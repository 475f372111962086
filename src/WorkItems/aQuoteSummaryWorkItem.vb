' Defines the maintenance form for aQuoteSummary. OnInitialized registers the form definition
' under the key "aQuoteSummary" and attaches the standard form commands to its site. Only after
' that does it run the base initialization. Both properties read that same dictionary entry back.
Imports System.Windows.Forms
Imports System.Data


Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants

Imports NetAdvantage.StringResources
Imports ValtatiaGeneric

Namespace WorkItems

    ''' <summary>
    ''' Definicion del formulario para mantenimiento de aQuoteSummary
    ''' </summary>
    Public Class aQuoteSummaryWorkItem


        Inherits FormWorkItemBase

#Region " Constructors "

        Public Sub New()

        End Sub

#End Region

        ''' <summary>
        ''' Returns a new aQuoteSummaryDataSet on every call, so callers never share an instance
        ''' through this method.
        ''' </summary>
        Public Overrides Function CreateDataSet() As DataSet
            Return New aQuoteSummaryDataSet
        End Function


        Protected Overrides Sub OnInitialized()
            ' This must come before the next line, which reaches the definition through the
            ' aQuoteSummary property and its dictionary lookup.
            Me.m_FormDefinitionDictionary.Add("aQuoteSummary", New FormDefinition(Me, New NetAdvantage.SmartParts.aQuoteSummaryFormUserControl(), aQuoteSummaryName, aQuoteSummaryDescription, "NetAdvantage"))

            Me.aQuoteSummary.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(Me.aQuoteSummary.Site))

            ' The base initialization runs only once the form and its commands are in place.
            MyBase.OnInitialized()
        End Sub

#Region " Properties "

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return Me.aQuoteSummary
            End Get
        End Property

        Public ReadOnly Property aQuoteSummary() As FormDefinition
            Get
                Return Me.m_FormDefinitionDictionary("aQuoteSummary")
            End Get
        End Property

#End Region


    End Class

End Namespace
