' Binds DataProviderWorkItemBase to the vwConfigurationsUserControl smart part and adds no members
' or behaviour.
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Constants
Imports DeKlarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class vwConfigurationsWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of SmartParts.vwConfigurationsUserControl)

End Class
End Namespace
