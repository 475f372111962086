' Supplies the single-record form work item for aWeldTests. It creates the typed dataset the form
' works on and, during initialization, registers the form under the key "aWeldTests" and gives it
' the standard form commands.
Option Explicit On
Option Strict On

Imports System.Data
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports DeklaritLibrary.Core.BusinessEntities.ClientSpecific

Namespace WorkItems

    Public Class aWeldTestsWorkItem
        Inherits FormWorkItemBase

        Public Overrides Function CreateDataSet() As DataSet
            ' A new dataset instance is returned on every call.
            Return New ValtatiaGeneric.aWeldTestsDataSet
        End Function

#Region "Protected overrides"

        Protected Overrides Sub OnInitialized()
            'Adds this form to the tracking dictionary 
            '"aWeldTests" here indicates form name 
            m_FormDefinitionDictionary.Add("aWeldTests", New FormDefinition(Me, New NetAdvantage.SmartParts.aWeldTestsFormUserControl, _
                StringResources.aWeldTestsName, StringResources.aWeldTestsDescription, "NetAdvantage"))

            ' The aWeldTests property reads the dictionary entry added just above, so this line
            ' must follow the Add.
            aWeldTests.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(aWeldTests.Site))

            ' The base initialization runs last, after the form and its commands exist.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return aWeldTests
            End Get
        End Property
#End Region

#Region "Declaration of forms exposed by work item"

        Public ReadOnly Property aWeldTests() As FormDefinition
            Get
                Return m_FormDefinitionDictionary("aWeldTests")
            End Get
        End Property

#End Region
    End Class
End Namespace
