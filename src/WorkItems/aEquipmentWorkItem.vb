Imports Deklarit.Practices.CompositeUI.WorkItems
Imports System.Windows.Forms
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Namespace WorkItems
Public Class aEquipmentWorkItem
    Inherits FormWorkItemBase

#Region "FormWorkItemBase Overriden Members"


    ''' <summary>
    ''' Builds a new aEquipmentDataSet on each call rather than returning a stored one.
    ''' </summary>
    Public Overrides Function CreateDataSet() As System.Data.DataSet
        Return New ValtatiaGeneric.aEquipmentDataSet
    End Function

    Protected Overrides Sub OnInitialized()
        ' Registers the form under the key "aEquipment". The aEquipment property reads exactly
        ' this key, so the entry must exist before the next line uses that property.
        Me.m_FormDefinitionDictionary.Add("aEquipment", New FormDefinition(Me, New NetAdvantage.SmartParts.aEquipmentFormUserControl, StringResources.aEquipmentName, StringResources.aEquipmentDescription, "NetAdvantage"))
        ' Attaches the standard form commands at the form definition's own Site.
        Me.aEquipment.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(Me.aEquipment.Site))
        ' Base initialization runs last, after the form and its commands are in place.
        MyBase.OnInitialized()
    End Sub

#End Region

#Region "FormWorkItemBase MIXIN Hooks"

    Public ReadOnly Property aEquipment() As FormDefinition
        Get
            Return Me.m_FormDefinitionDictionary("aEquipment")
        End Get
    End Property

    ''' <summary>
    ''' Returns the same definition as the aEquipment property; only that one form is added in
    ''' OnInitialized.
    ''' </summary>
    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            Return Me.aEquipment
        End Get
    End Property

#End Region


End Class
End Namespace
