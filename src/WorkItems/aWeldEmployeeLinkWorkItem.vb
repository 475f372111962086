' Defines a form work item that holds a single aWeldEmployeeLink form. OnInitialized registers the
' form under the key "aWeldEmployeeLink", attaches the standard form commands to it and then hands
' over to the base. RootForm and the aWeldEmployeeLink property both read that same dictionary
' entry, so they work only after that registration.
Option Strict On
Option Explicit On

Imports Deklarit.Practices.CompositeUI
Imports System.Data

Namespace WorkItems
Public Class aWeldEmployeeLinkWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.FormWorkItemBase

#Region "Public Enumeration Definitions"
#End Region

#Region "Constructor and Initialization"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns a new dataset instance on each call rather than a shared one.
    ''' </summary>
    Public Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aWeldEmployeeLinkDataSet
    End Function

    Protected Overrides Sub OnInitialized()
        Me.m_FormDefinitionDictionary.Add( _
            "aWeldEmployeeLink", _
            New Deklarit.Practices.CompositeUI.WorkItems.FormDefinition(Me, New NetAdvantage.SmartParts.aWeldEmployeeLinkFormUserControl, _
                StringResources.aWeldEmployeeLinkName, StringResources.aWeldEmployeeLinkDescription, _
            "NetAdvantage"))
        ' Must follow the Add above, because the aWeldEmployeeLink property reads the dictionary
        ' by the same key.
        aWeldEmployeeLink.UICommandDefinitionContainer.Add( _
            Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(aWeldEmployeeLink.Site))

        ' Called last, so the base sees the registered form and its commands.
        MyBase.OnInitialized()
    End Sub
#End Region

#Region "Properties"

    Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            Return Me.aWeldEmployeeLink
        End Get
    End Property

    Public ReadOnly Property aWeldEmployeeLink() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            Return Me.m_FormDefinitionDictionary("aWeldEmployeeLink")
        End Get
    End Property
#End Region

End Class
End Namespace
