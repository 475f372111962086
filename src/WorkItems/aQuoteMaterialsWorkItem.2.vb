Imports DeklaritLibrary.FormEventEnums
Imports DeklaritLibrary.Utility
Imports NetAdvantage.SmartParts
Imports NetAdvantage.Resources
Imports System.Data
Imports Microsoft.Practices.CompositeUI.WorkItems
Imports Microsoft.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.WinForms

Namespace WorkItems
Partial Public Class aQuoteMaterialsWorkItem
    Inherits FormWorkItemBase


#Region " Create DataSet "

    ''' <summary>
    ''' Each call returns a new typed DataSet, never a shared one.
    ''' </summary>
    Public Overrides Function CreateDataSet() As System.Data.DataSet
        Return New ValtatiaGeneric.aQuoteMaterialsDataSet
    End Function

#End Region

#Region " Initialization "

    Protected Overrides Sub OnInitialized()

        ' This must come first, because the next statement reads the form back through the
        ' aQuoteMaterials property by the same key.
        m_FormDefinitionDictionary.Add(aQuoteMaterialsName, New FormDefinition(Me, _
             New aQuoteMaterialsFormUserControl, StringResources.aQuoteMaterialsName, StringResources.aQuoteMaterialsDescription, "NetAdvantage"))

        aQuoteMaterials.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(aQuoteMaterials.Site))

        ' Called last, so the base sees the form definition and its commands already registered.
        MyBase.OnInitialized()

    End Sub

#End Region

#Region " Properties "
    Public Overrides ReadOnly Property RootForm() As FormDefinition
        Get
            Return aQuoteMaterials
        End Get
    End Property

    Public ReadOnly Property [aQuoteMaterials]() As FormDefinition
        Get
            ' There is an entry here only after OnInitialized has added it.
            Return m_FormDefinitionDictionary.Item(aQuoteMaterialsName)
        End Get
    End Property


#End Region

End Class
End Namespace
