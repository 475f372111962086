' Binds DataProviderWorkItemBase to the vwAttachmentTypeUserControl smart part and adds no members
' or behaviour.
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Constants
Imports DeKlarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class vwAttachmentTypeWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of SmartParts.vwAttachmentTypeUserControl)

End Class
End Namespace
