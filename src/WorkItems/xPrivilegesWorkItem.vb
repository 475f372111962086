Option Strict On
Option Explicit On

Imports System.Drawing
Imports System.Windows
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts


Namespace WorkItems
#Region "xPrivilegesWorkItem"
''' <summary>
''' Work item class <c>xPrivilegesWorkItem</c>.
''' </summary>
Public Class xPrivilegesWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

#Region "   Constructors    "
	''' <summary>
    ''' Creates and initializes a new instance of xPrivilegesWorkItem class.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region

#Region "   Methods    "
#Region "   CreateDataSet    "
    ''' <summary>
    ''' Creates a new instance of DataSet.
    ''' </summary>
    Public Overrides Function CreateDataSet() As System.Data.DataSet

        ' Returns a new xPrivileges data set on every call; nothing is cached here.
        Return New ValtatiaGeneric.xPrivilegesDataSet()
    End Function
#End Region

#End Region

#Region "   Event handlers    "
#Region "       OnInitialized         "
    ''' <summary>
    ''' The OnInitialized event handler: adds the form definitions and set custom properties of this form to the RunTime.
    ''' </summary>
    Protected Overrides Sub OnInitialized()
        ' This must run before any read of Me.xPrivileges, which looks the form up by this same
        ' "xPrivileges" key.
        Me.m_FormDefinitionDictionary.Add("xPrivileges", New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, New SmartParts.xPrivilegesFormUserControl(), StringResources.xPrivilegesName, StringResources.xPrivilegesDescription, "NetAdvantage"))

        'Define the Tasks-Commands visible on the Toolbar
        Me.xPrivileges.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(Me.xPrivileges.Site))

        ' Reused for each related-table command. Each instance is added to the container before
        ' the variable is reassigned.
        Dim RelationCommandDefinition As Deklarit.Practices.CompositeUI.UICommandDefinition = Nothing

        'Define the command definition for this related table: xUsers
        RelationCommandDefinition = New Deklarit.Practices.CompositeUI.UICommandDefinition("NewxUsers", "xUsers", Me.xPrivileges.Site & ".New", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl)
        ' Creating a related xUsers record needs xUsers.Insert, a right on the related table
        ' rather than on xPrivileges.
        RelationCommandDefinition.PermissionName = "xUsers.Insert"
        Me.xPrivileges.UICommandDefinitionContainer.Add(RelationCommandDefinition)

        RelationCommandDefinition = New Deklarit.Practices.CompositeUI.UICommandDefinition("ViewxUsers", "xUsers", Me.xPrivileges.Site & ".View", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl)
        ' Opening related xUsers records needs xUsers.Select.
        RelationCommandDefinition.PermissionName = "xUsers.Select"
        Me.xPrivileges.UICommandDefinitionContainer.Add(RelationCommandDefinition)

        ' Called last, after the form and all its commands are registered.
        MyBase.OnInitialized()
    End Sub
#End Region

#End Region

#Region "   Properties / Indexers    "
#Region "      Forms     "
    ''' <summary>
    ''' Form definition.
    ''' </summary>
    Public ReadOnly Property xPrivileges() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            ' The key must stay equal to the one added in OnInitialized.
            Return Me.m_FormDefinitionDictionary("xPrivileges")
        End Get
    End Property

#End Region

#Region "       RootForm    "
    ''' <summary>
    ''' The form definition to be used as root form.
    ''' </summary>
    Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            ' This is the only form the work item defines, so it is also the root.
            Return Me.xPrivileges
        End Get
    End Property
#End Region

#End Region

End Class
#End Region

End Namespace
