' Binds DataProviderWorkItemBase to the sAttachmentUserControl smart part and adds no members or
' behaviour.
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Constants
Imports DeKlarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class sAttachmentWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of SmartParts.sAttachmentUserControl)

End Class
End Namespace
