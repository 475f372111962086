' Binds DataProviderWorkItemBase to the vwAddressTypesUserControl smart part and adds no members
' or behaviour.
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Constants
Imports DeKlarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class vwAddressTypesWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of SmartParts.vwAddressTypesUserControl)

End Class
End Namespace
