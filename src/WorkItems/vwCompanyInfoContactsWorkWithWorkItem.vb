' Binds DataProviderWorkItemBase to the vwCompanyInfoContactsUserControl smart part and adds no
' members or behaviour.
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Constants
Imports DeKlarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class vwCompanyInfoContactsWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of SmartParts.vwCompanyInfoContactsUserControl)

End Class
End Namespace
