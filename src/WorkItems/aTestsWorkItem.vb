' Sets up the form work item for aTests. CreateDataSet returns an aTestsDataSet. OnInitialized
' registers the form under "aTests", attaches the standard form commands, and then adds four
' relation commands: a New and a View entry for each of aJobTests and aSpoolTests. Each entry
' needs the child table's Insert or Select permission. RootForm and aTests read the registered
' entry back.
Imports System
Imports System.Data

Imports Deklarit.Practices.CompositeUI.WorkItems

Imports Deklarit.Practices.CompositeUI

Imports Deklarit.Resources

Imports NetAdvantage.SmartParts
Namespace WorkItems

    Public Class aTestsWorkItem : Inherits FormWorkItemBase

#Region "Constructors"

        Public Sub New()


        End Sub

#End Region

#Region "Overrides"

        Public Overrides Function CreateDataSet() As System.Data.DataSet
            Return New ValtatiaGeneric.aTestsDataSet
        End Function

        Protected Overrides Sub OnInitialized()
            ' "aTests" is the key the aTests property reads, and all later calls in this method go
            ' through it.
            m_FormDefinitionDictionary.Add("aTests", New FormDefinition( _
                  Me _
                , New SmartParts.aTestsFormUserControl _
                , StringResources.aTestsName _
                , StringResources.aTestsDescription _
                , "NetAdvantage" _
                ))

            ' Add Standard Commands
            aTests.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aTests.Site))

            ' Add relations commands
            Dim commandDefinition As UICommandDefinition = Nothing
            ' Each New/View pair shares the command kind and caption and differs in its ".New" or
            ' ".View" parent and its permission.
            commandDefinition = New UICommandDefinition( _
              "NewaJobTests" _
              , "aJobTests" _
              , aTests.Site & ".New" _
              , DeklaritCommands.NewRelatedDataUserControl _
              )
            commandDefinition.PermissionName = "aJobTests.Insert"

            aTests.UICommandDefinitionContainer.Add(commandDefinition)

            ' aJobTests.Select suffices here, so viewing aJobTests does not require insert rights.
            commandDefinition = New UICommandDefinition( _
              "ViewaJobTests" _
              , "aJobTests" _
              , aTests.Site & ".View" _
              , DeklaritCommands.NewRelatedDataUserControl _
              )
            commandDefinition.PermissionName = "aJobTests.Select"

            aTests.UICommandDefinitionContainer.Add(commandDefinition)

            ' The variable is reused, which is harmless because the previous object was already
            ' added.
            commandDefinition = New UICommandDefinition( _
              "NewaSpoolTests" _
              , "aSpoolTests" _
              , aTests.Site & ".New" _
              , DeklaritCommands.NewRelatedDataUserControl _
              )
            commandDefinition.PermissionName = "aSpoolTests.Insert"

            aTests.UICommandDefinitionContainer.Add(commandDefinition)

            ' This mirrors ViewaJobTests for aSpoolTests.
            commandDefinition = New UICommandDefinition( _
              "ViewaSpoolTests" _
              , "aSpoolTests" _
              , aTests.Site & ".View" _
              , DeklaritCommands.NewRelatedDataUserControl _
              )
            commandDefinition.PermissionName = "aSpoolTests.Select"

            aTests.UICommandDefinitionContainer.Add(commandDefinition)

            ' The base runs after all four relation commands are registered.
            MyBase.OnInitialized()
        End Sub

#End Region

#Region "Root"

        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                Return aTests
            End Get
        End Property

#End Region

#Region "aTests"

        Public ReadOnly Property aTests() As FormDefinition
            Get
                ' This reads the entry added in OnInitialized, so it must not be called before
                ' that method has run.
                Return m_FormDefinitionDictionary.Item("aTests")
            End Get
        End Property

#End Region

    End Class

End Namespace
