' Binds DataProviderWorkItemBase to the sCompaniesUserControl smart part and adds no members.
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Constants
Imports DeKlarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class sCompaniesWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of SmartParts.sCompaniesUserControl)

End Class
End Namespace
