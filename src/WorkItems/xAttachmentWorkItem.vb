' Defines the single-form work item for xAttachment. CreateDataSet returns a new typed dataset,
' and OnInitialized registers one form under "xAttachment" with only the standard form commands.
' RootForm and the xAttachment property read that entry back by key, so they need OnInitialized to
' have run.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class xAttachmentWorkItem
    Inherits FormWorkItemBase

    Public Overrides Function CreateDataSet() As System.Data.DataSet
        Return New ValtatiaGeneric.xAttachmentDataSet
    End Function

    Protected Overrides Sub OnInitialized()
        m_FormDefinitionDictionary.Add("xAttachment", _
                    New FormDefinition(Me, New SmartParts.xAttachmentFormUserControl, StringResources.xAttachmentName, StringResources.xAttachmentDescription, "NetAdvantage"))
        xAttachment.UICommandDefinitionContainer.Add(Deklarit.Practices.CompositeUI.Constants.StandardCommandDefinitions.GetFormCommands(xAttachment.Site))
        ' Base initialization comes last so it sees the registered form and its commands.
        MyBase.OnInitialized()
    End Sub

    Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            Return xAttachment
        End Get
    End Property
    Public ReadOnly Property xAttachment() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
        Get
            Return m_FormDefinitionDictionary("xAttachment")
        End Get
    End Property
End Class
End Namespace
