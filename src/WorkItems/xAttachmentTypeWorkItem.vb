' Defines the single-form work item for xAttachmentType: each CreateDataSet call returns a new
' typed dataset. OnInitialized registers one form definition under the key "xAttachmentType", and
' both RootForm and the xAttachmentType property read that entry back by key. They therefore
' depend on OnInitialized having added it first.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class xAttachmentTypeWorkItem
    Inherits FormWorkItemBase

    Public Overrides Function CreateDataSet() As System.Data.DataSet
        Return New ValtatiaGeneric.xAttachmentTypeDataSet
    End Function

    Protected Overrides Sub OnInitialized()
        ' This key must match the one the xAttachmentType property looks up.
        m_FormDefinitionDictionary.Add("xAttachmentType", _
                    New FormDefinition(Me, New SmartParts.xAttachmentTypeFormUserControl, StringResources.xAttachmentTypeName, StringResources.xAttachmentTypeDescription, "NetAdvantage"))
        xAttachmentType.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(xAttachmentType.Site))
        Dim commandDef As UICommandDefinition = Nothing
        ' Both related commands put EnableInDisplay in the last constructor slot, so each
        ' permission is set afterwards through PermissionName. The '.New' entry needs
        ' xAttachment.Insert and the '.View' entry needs xAttachment.Select.
        commandDef = New UICommandDefinition( _
                    "NewxAttachment", "xAttachment", xAttachmentType.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
        commandDef.PermissionName = "xAttachment.Insert"
        xAttachmentType.UICommandDefinitionContainer.Add(commandDef)
        commandDef = New UICommandDefinition( _
                    "ViewxAttachment", "xAttachment", xAttachmentType.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.EnableInDisplay)
        commandDef.PermissionName = "xAttachment.Select"
        xAttachmentType.UICommandDefinitionContainer.Add(commandDef)
        ' Called last, so base initialization runs with the form and all its commands already
        ' registered.
        MyBase.OnInitialized()
    End Sub

    Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            Return xAttachmentType
        End Get
    End Property
    Public ReadOnly Property xAttachmentType() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            Return m_FormDefinitionDictionary("xAttachmentType")
        End Get
    End Property
End Class
End Namespace
