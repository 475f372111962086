' Binds DataProviderWorkItemBase to the vwContactsUserControl smart part and adds no members.
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Constants
Imports DeKlarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class vwContactsWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of SmartParts.vwContactsUserControl)

End Class
End Namespace
