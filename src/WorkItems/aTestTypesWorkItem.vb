' Sets up the form work item for aTestTypes. CreateDataSet returns an aTestTypesDataSet.
' OnInitialized registers the form under "aTestTypes", adds the standard form commands, and then
' adds two commands that open aTests data from this form, one under ".New" and one under ".View".
' RootForm and aTestTypes return the registered entry, so they depend on OnInitialized having
' added it.
Imports System
Imports System.Data

Imports Deklarit.Practices.CompositeUI.WorkItems

Imports Deklarit.Practices.CompositeUI

Imports Deklarit.Resources

Imports NetAdvantage.SmartParts
Namespace WorkItems

    Public Class aTestTypesWorkItem : Inherits FormWorkItemBase

#Region "Constructors"

        Public Sub New()


        End Sub

#End Region

#Region "Overrides"

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New ValtatiaGeneric.aTestTypesDataSet
        End Function

        Protected Overrides Sub OnInitialized()
            ' This key is the one the aTestTypes property reads. Every later statement in this
            ' method reaches the form through that property.
            m_FormDefinitionDictionary.Add("aTestTypes", New FormDefinition( _
                  Me _
                , New SmartParts.aTestTypesFormUserControl _
                , StringResources.aTestTypesName _
                , StringResources.aTestTypesDescription _
                , "NetAdvantage" _
                ))

            ' Add Standard Commands
            aTestTypes.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aTestTypes.Site))

            ' Add relations commands
            Dim commandDefinition As UICommandDefinition = Nothing
            ' The one variable is reused for each command. Add has already received the previous
            ' object, so assigning a new one here does not affect it.
            commandDefinition = New UICommandDefinition( _
              "NewaTests" _
              , "aTests" _
              , aTestTypes.Site & ".New" _
              , DeklaritCommands.NewRelatedDataUserControl _
              )
            ' Creating aTests records from here needs aTests.Insert, not an aTestTypes permission.
            commandDefinition.PermissionName = "aTests.Insert"

            aTestTypes.UICommandDefinitionContainer.Add(commandDefinition)

            ' It uses the same command kind as NewaTests, but sits under ".View" and is gated by
            ' aTests.Select, so read-only users can still open related rows.
            commandDefinition = New UICommandDefinition( _
              "ViewaTests" _
              , "aTests" _
              , aTestTypes.Site & ".View" _
              , DeklaritCommands.NewRelatedDataUserControl _
              )
            commandDefinition.PermissionName = "aTests.Select"

            aTestTypes.UICommandDefinitionContainer.Add(commandDefinition)

            ' The base initializes only after all relation commands are in the container.
            MyBase.OnInitialized()
        End Sub

#End Region

#Region "Root"

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return aTestTypes
            End Get
        End Property

#End Region

#Region "aTestTypes"

        Public ReadOnly Property aTestTypes() As FormDefinition
            Get
                ' The lookup key must stay identical to the one used in OnInitialized.
                Return m_FormDefinitionDictionary.Item("aTestTypes")
            End Get
        End Property

#End Region

    End Class

End Namespace
