' Drives the xUsers data-entry form. It supplies a new xUsersDataSet on each call to CreateDataSet
' and, during initialization, registers a single form definition under the key "xUsers" along with
' its commands. The xUsers and RootForm properties read that definition back from the dictionary,
' so they rely on OnInitialized having added it first.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports DeklaritLibrary.ComFunctions
Imports DeklaritLibrary.DataFunctions
Imports System.Data

Namespace WorkItems
    Public Class xUsersWorkItem
        Inherits FormWorkItemBase

        Public Overrides Function CreateDataSet() As DataSet
            Return New ValtatiaGeneric.xUsersDataSet
        End Function

        Protected Overrides Sub OnInitialized()

            ' This must be added before anything touches Me.xUsers, because every following line
            ' reaches the definition through that dictionary lookup.
            Me.m_FormDefinitionDictionary.Add("xUsers", New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, New SmartParts.xUsersFormUserControl, StringResources.xUsersName, StringResources.xUsersDescription, "NetAdvantage"))
            Me.xUsers.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(Me.xUsers.Site))

            Dim _NewCommand As UICommandDefinition = Nothing
            ' Both xErrorLogging commands pass the display-mode flag where the work-with
            ' definitions pass a permission string, so the permission is assigned separately
            ' through PermissionName right after construction.
            _NewCommand = New UICommandDefinition("NewxErrorLogging", "xErrorLogging", Me.xUsers.Site & ".New", ComFunctions.HiearchicalOrdersCommand.REFRESH, Nothing, DeklaritMode.EnableInDisplay)
            _NewCommand.PermissionName = "xErrorLogging.Insert"
            Me.xUsers.UICommandDefinitionContainer.Add(_NewCommand)

            Dim _ViewCommand As UICommandDefinition = Nothing
            _ViewCommand = New UICommandDefinition("ViewxErrorLogging", "xErrorLogging", Me.xUsers.Site & ".View", ComFunctions.HiearchicalOrdersCommand.REFRESH, Nothing, DeklaritMode.EnableInDisplay)
            _ViewCommand.PermissionName = "xErrorLogging.Select"
            Me.xUsers.UICommandDefinitionContainer.Add(_ViewCommand)

            ' Called last so the base initialization runs with the form and all its commands
            ' already registered.
            MyBase.OnInitialized()
        End Sub

        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.xUsers
            End Get
        End Property

        Public ReadOnly Property xUsers() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                Return Me.m_FormDefinitionDictionary("xUsers")
            End Get
        End Property
    End Class
End Namespace
