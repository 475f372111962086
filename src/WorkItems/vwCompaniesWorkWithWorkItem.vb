' Binds DataProviderWorkItemBase to the vwCompaniesUserControl smart part and adds no members or
' behaviour.
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Constants
Imports DeKlarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class vwCompaniesWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of SmartParts.vwCompaniesUserControl)

End Class
End Namespace
