' Sets up the single-form editor for xConfigurations. OnInitialized registers one form definition
' under the key "xConfigurations" and attaches the standard form commands before the base step
' runs. Both properties read that entry back by the same key, so they depend on OnInitialized
' having run first.
Imports System.Windows.Forms
Imports System.Data
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI

Namespace WorkItems
Public Class xConfigurationsWorkItem
    Inherits FormWorkItemBase

#Region " Methods "

    Public Overrides Function CreateDataSet() As DataSet
        ' A new typed DataSet is returned on each call.
        Return New ValtatiaGeneric.xConfigurationsDataSet
    End Function

    Protected Overrides Sub OnInitialized()

        Me.m_FormDefinitionDictionary.Add("xConfigurations", New FormDefinition(Me, New SmartParts.xConfigurationsFormUserControl, StringResources.xConfigurationsName, StringResources.xConfigurationsDescription, "NetAdvantage"))

        Me.xConfigurations.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(Me.xConfigurations.Site))

        MyBase.OnInitialized()

    End Sub

#End Region

#Region " Properties "

    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            Return Me.xConfigurations
        End Get
    End Property

    Public ReadOnly Property xConfigurations() As FormDefinition
        Get
            Return Me.m_FormDefinitionDictionary("xConfigurations")
        End Get
    End Property

#End Region

End Class
End Namespace
