' Binds DataProviderWorkItemBase to the vwCompanyTypesUserControl smart part and adds no members
' or behaviour.
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Constants
Imports DeKlarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class vwCompanyTypesWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of SmartParts.vwCompanyTypesUserControl)

End Class
End Namespace
