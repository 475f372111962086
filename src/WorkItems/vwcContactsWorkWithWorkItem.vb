' Binds DataProviderWorkItemBase to the vwcContactsUserControl smart part and adds no members or
' behaviour.
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Constants
Imports DeKlarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class vwcContactsWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of SmartParts.vwcContactsUserControl)

End Class
End Namespace
