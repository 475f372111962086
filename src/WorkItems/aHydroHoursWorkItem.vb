Imports Deklarit.Practices.CompositeUI.WorkItems
Imports System.Windows.Forms
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Namespace WorkItems
Public Class aHydroHoursWorkItem
    Inherits FormWorkItemBase

#Region "FormWorkItemBase Overriden Members"


    ''' <summary>
    ''' Builds a new aHydroHoursDataSet on each call rather than returning a stored one.
    ''' </summary>
    Public Overrides Function CreateDataSet() As System.Data.DataSet
        Return New ValtatiaGeneric.aHydroHoursDataSet
    End Function

    Protected Overrides Sub OnInitialized()
        ' Registers the form under the key "aHydroHours". The aHydroHours property reads exactly
        ' this key, so the entry must exist before the next line uses that property.
        Me.m_FormDefinitionDictionary.Add("aHydroHours", New FormDefinition(Me, New NetAdvantage.SmartParts.aHydroHoursFormUserControl, StringResources.aHydroHoursName, StringResources.aHydroHoursDescription, "NetAdvantage"))
        ' Attaches the standard form commands at the form definition's own Site.
        Me.aHydroHours.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(Me.aHydroHours.Site))
        ' Base initialization runs last, after the form and its commands are in place.
        MyBase.OnInitialized()
    End Sub

#End Region

#Region "FormWorkItemBase MIXIN Hooks"

    Public ReadOnly Property aHydroHours() As FormDefinition
        Get
            Return Me.m_FormDefinitionDictionary("aHydroHours")
        End Get
    End Property

    ''' <summary>
    ''' Returns the same definition as the aHydroHours property; only that one form is added in
    ''' OnInitialized.
    ''' </summary>
    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            Return Me.aHydroHours
        End Get
    End Property

#End Region


End Class
End Namespace
