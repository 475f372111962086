' Binds DataProviderWorkItemBase to the vwAttachmentUserControl smart part and adds no members or
' behaviour.
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Constants
Imports DeKlarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class vwAttachmentWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of SmartParts.vwAttachmentUserControl)

End Class
End Namespace
