' Specializes DataProviderWorkItemBase for the avwVariationSummaryGetIDUserControl view and adds
' no members of its own.
Option Strict On
Option Explicit On

Imports NetAdvantage.SmartParts
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class avwVariationSummaryGetIDWorkWithWorkItem
    Inherits DataProviderWorkItemBase(Of avwVariationSummaryGetIDUserControl)

#Region "Properties"
#End Region

End Class
End Namespace
