Option Strict On
Option Explicit On

Imports System.Drawing
Imports System.Windows
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts


Namespace WorkItems
#Region "xSalutationWorkItem"
''' <summary>
''' Work item class <c>xSalutationWorkItem</c>.
''' </summary>
Public Class xSalutationWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

#Region "   Constructors    "
	''' <summary>
    ''' Creates and initializes a new instance of xSalutationWorkItem class.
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

        ' Returns a new xSalutation data set on every call; nothing is cached here.
        Return New ValtatiaGeneric.xSalutationDataSet()
    End Function
#End Region

#End Region

#Region "   Event handlers    "
#Region "       OnInitialized         "
    ''' <summary>
    ''' The OnInitialized event handler: adds the form definitions and set custom properties of this form to the RunTime.
    ''' </summary>
    Protected Overrides Sub OnInitialized()
        ' This must run before any read of Me.xSalutation, which looks the form up by this same
        ' "xSalutation" key.
        Me.m_FormDefinitionDictionary.Add("xSalutation", New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, New SmartParts.xSalutationFormUserControl(), StringResources.xSalutationName, StringResources.xSalutationDescription, "NetAdvantage"))

        'Define the Tasks-Commands visible on the Toolbar
        Me.xSalutation.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(Me.xSalutation.Site))

        ' Reused for each related-table command. Each instance is added to the container before
        ' the variable is reassigned.
        Dim RelationCommandDefinition As Deklarit.Practices.CompositeUI.UICommandDefinition = Nothing

        'Define the command definition for this related table: xContacts
        RelationCommandDefinition = New Deklarit.Practices.CompositeUI.UICommandDefinition("NewxContacts", "xContacts", Me.xSalutation.Site & ".New", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl)
        ' Creating a related xContacts record needs xContacts.Insert, a right on the related table
        ' rather than on xSalutation.
        RelationCommandDefinition.PermissionName = "xContacts.Insert"
        Me.xSalutation.UICommandDefinitionContainer.Add(RelationCommandDefinition)

        RelationCommandDefinition = New Deklarit.Practices.CompositeUI.UICommandDefinition("ViewxContacts", "xContacts", Me.xSalutation.Site & ".View", Deklarit.Practices.CompositeUI.DeklaritCommands.NewRelatedDataUserControl)
        ' Opening related xContacts records needs xContacts.Select.
        RelationCommandDefinition.PermissionName = "xContacts.Select"
        Me.xSalutation.UICommandDefinitionContainer.Add(RelationCommandDefinition)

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
    Public ReadOnly Property xSalutation() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            ' The key must stay equal to the one added in OnInitialized.
            Return Me.m_FormDefinitionDictionary("xSalutation")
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
            Return Me.xSalutation
        End Get
    End Property
#End Region

#End Region

End Class
#End Region

End Namespace
