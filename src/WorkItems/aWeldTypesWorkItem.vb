Option Explicit On
Option Strict On

Imports System.Data
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports DeklaritLibrary.Core.BusinessEntities.ClientSpecific

Namespace WorkItems

    ''' <summary>
    ''' Form work item for aWeldTypes. Besides the standard form commands, it adds New and View
    ''' links to aWelds records.
    ''' </summary>
    Public Class aWeldTypesWorkItem
        Inherits FormWorkItemBase

        ''' <summary>
        ''' Returns a new aWeldTypesDataSet on each call.
        ''' </summary>
        Public Overrides Function CreateDataSet() As DataSet
            Return New ValtatiaGeneric.aWeldTypesDataSet
        End Function

#Region "Protected overrides"

        ''' <summary>
        ''' The form is registered first because every later step reads it back through the
        ''' aWeldTypes property.
        ''' </summary>
        Protected Overrides Sub OnInitialized()
            'Adds this form to the tracking dictionary 
            '"aWeldTypes" here indicates form name 
            m_FormDefinitionDictionary.Add("aWeldTypes", New FormDefinition(Me, New NetAdvantage.SmartParts.aWeldTypesFormUserControl, _
                StringResources.aWeldTypesName, StringResources.aWeldTypesDescription, "NetAdvantage"))

            aWeldTypes.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(aWeldTypes.Site))

            'UICommandDefinition [Enabling Expression] can be a comma separated list of expressions 
            '[Enabling Expression] strings can be prepended with "!" to indicate form state incompatibility 
            '[Active Document Selector Expression] can be a comma separated list of expressions 
            'Selector expression strings can be prepended with "!" to indicate form state incompatibility

            Dim CommandToAdd As UICommandDefinition = Nothing ' Used to store the command before adding it to the form
            ' NewaWelds needs aWelds.Insert and ViewaWelds needs aWelds.Select. Both sit under
            ' this form's site, in the New and View paths.
            CommandToAdd = New UICommandDefinition("NewaWelds", "aWelds", aWeldTypes.Site + ".New", _
                          DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            CommandToAdd.PermissionName = "aWelds.Insert"
            aWeldTypes.UICommandDefinitionContainer.Add(CommandToAdd)

            CommandToAdd = New UICommandDefinition("ViewaWelds", "aWelds", aWeldTypes.Site + ".View", _
                          DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
            CommandToAdd.PermissionName = "aWelds.Select"
            aWeldTypes.UICommandDefinitionContainer.Add(CommandToAdd)

            ' Base initialization runs only after the form and its commands are registered.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return aWeldTypes
            End Get
        End Property
#End Region

#Region "Declaration of forms exposed by work item"

        Public ReadOnly Property aWeldTypes() As FormDefinition
            Get
                ' This key must match the one added in OnInitialized.
                Return m_FormDefinitionDictionary("aWeldTypes")
            End Get
        End Property

#End Region
    End Class
End Namespace
