Imports Microsoft.Practices.CompositeUI

Namespace Controllers
''' <summary>
''' Controller of the avwContactUser data provider screen: its user control reaches the work item
''' through it. A data provider has no record to save, so there is no DoUpdate.
''' </summary>
Public Class avwContactUserController
    Inherits Controller

End Class
End Namespace
