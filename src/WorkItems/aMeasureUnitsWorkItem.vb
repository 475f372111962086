' Sets up the edit form for aMeasureUnits. When the work item is initialized, it stores one form
' definition under the key "aMeasureUnits" and gives it the standard form commands. It also gives
' it two commands that open aParts child views, one for New and one for View. Only after that does
' it run the base initialization. RootForm and the aMeasureUnits property both read that stored
' entry, and CreateDataSet supplies a typed aMeasureUnitsDataSet.
Option Explicit On 
Option Strict On

Imports System.Data
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports NetAdvantage.SmartParts
Namespace WorkItems


    Public Class aMeasureUnitsWorkItem
        Inherits FormWorkItemBase

#Region " Other Methods and Functions "
        ''' <summary>Creates the DataSet associated with the form/parts.</summary>
        Public Overrides Function CreateDataSet() As DataSet
            ' Returns a new instance on each call, and never a shared one.
            Return New ValtatiaGeneric.aMeasureUnitsDataSet
        End Function
#End Region

#Region " Event Handlers "

        Protected Overrides Sub OnInitialized()
            ' Must run before the next line, because the aMeasureUnits property reads this
            ' dictionary entry by the same key.
            m_FormDefinitionDictionary.Add("aMeasureUnits", New FormDefinition(Me, New aMeasureUnitsFormUserControl(), StringResources.aMeasureUnitsName, StringResources.aMeasureUnitsDescription, "NetAdvantage"))
            ' The standard form commands are placed under the form's own Site.
            aMeasureUnits.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aMeasureUnits.Site))

            'Child views mechanism
            Dim cmd As UICommandDefinition = Nothing
            ' Both child commands use DeklaritMode.Update and sit under the ".New" and ".View"
            ' subpaths of the form's Site.
            cmd = New UICommandDefinition("NewaParts", "aParts", aMeasureUnits.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            ' Creating a child aParts record checks aParts.Insert. The aMeasureUnits permissions
            ' are not checked here.
            cmd.PermissionName = "aParts.Insert"
            aMeasureUnits.UICommandDefinitionContainer.Add(cmd)
            ' The cmd variable is reused here. The first command was already added to the
            ' container, so the new reference does not affect it.
            cmd = New UICommandDefinition("ViewaParts", "aParts", aMeasureUnits.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            ' Viewing child aParts records only needs aParts.Select.
            cmd.PermissionName = "aParts.Select"
            aMeasureUnits.UICommandDefinitionContainer.Add(cmd)
            ' Called last, once the form definition and all of its commands are in place.
            MyBase.OnInitialized()
        End Sub

#End Region

#Region " Properties "
        Public Overrides ReadOnly Property RootForm() As FormDefinition
            Get
                ' The root form is the single aMeasureUnits definition.
                Return aMeasureUnits
            End Get
        End Property

        Public ReadOnly Property aMeasureUnits() As FormDefinition
            Get
                ' Reads the entry that OnInitialized adds under the key "aMeasureUnits", so use it
                ' only after initialization.
                Return Me.m_FormDefinitionDictionary("aMeasureUnits")
            End Get
        End Property

#End Region

    End Class
End Namespace
