Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aQuoteSectionsWorkWithController
    Inherits WorkWithControllerBase(Of aQuoteSectionsWorkItem, ValtatiaGeneric.aQuoteSectionsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaQuoteSectionsDataAdapter().Fill(dataSet, row("QuoteSectionID"))
    End Sub

#Region "aQuotes ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aQuotes")> _
    Public Sub ShowaQuotes(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aQuotesWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aQuotesWorkWithWorkItem)("ValtatiaGeneric.aQuotesFillByQuoteSectionID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aQuotesWorkWithWorkItem)("ValtatiaGeneric.aQuotesFillByQuoteSectionID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByQuoteSectionID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace
