' Binds DataProviderWorkItemBase to the sLogonUserControl smart part and adds no members.
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Constants
Imports DeKlarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class sLogonWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of SmartParts.sLogonUserControl)

End Class
End Namespace
