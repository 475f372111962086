' Sets up a form work item for a single aSpoolTests form. CreateDataSet supplies an
' aSpoolTestsDataSet. OnInitialized registers the form in the inherited dictionary under
' "aSpoolTests", attaches the standard form commands, and then calls the base. RootForm and
' aSpoolTests both read that entry back, so they need OnInitialized to have run first.
Imports System
Imports System.Data

Imports Deklarit.Practices.CompositeUI.WorkItems

Imports Deklarit.Practices.CompositeUI

Imports Deklarit.Resources

Imports NetAdvantage.SmartParts
Namespace WorkItems

    Public Class aSpoolTestsWorkItem : Inherits FormWorkItemBase

#Region "Constructors"

        Public Sub New()


        End Sub

#End Region

#Region "Overrides"

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New ValtatiaGeneric.aSpoolTestsDataSet
        End Function

        Protected Overrides Sub OnInitialized()
            ' The key "aSpoolTests" must match the lookup in the aSpoolTests property, because the
            ' next statement already reads the entry through that property.
            m_FormDefinitionDictionary.Add("aSpoolTests", New FormDefinition( _
                  Me _
                , New SmartParts.aSpoolTestsFormUserControl _
                , StringResources.aSpoolTestsName _
                , StringResources.aSpoolTestsDescription _
                , "NetAdvantage" _
                ))

            ' Add Standard Commands
            aSpoolTests.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aSpoolTests.Site))

            ' The base runs last, so the form and its commands already exist when it initializes.
            MyBase.OnInitialized()
        End Sub

#End Region

#Region "Root"

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return aSpoolTests
            End Get
        End Property

#End Region

#Region "aSpoolTests"

        Public ReadOnly Property aSpoolTests() As FormDefinition
            Get
                Return m_FormDefinitionDictionary.Item("aSpoolTests")
            End Get
        End Property

#End Region

    End Class

End Namespace
