' Binds DataProviderWorkItemBase to the vwAddressUserControl smart part and adds no members.
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Constants
Imports DeKlarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class vwAddressWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of SmartParts.vwAddressUserControl)

End Class
End Namespace
