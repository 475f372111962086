Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aJobSectionsWorkWithController
    Inherits WorkWithControllerBase(Of aJobSectionsWorkItem, ValtatiaGeneric.aJobSectionsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaJobSectionsDataAdapter().Fill(dataSet, row("JobSectionID"))
    End Sub

#Region "aQuotes ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aQuotes")> _
    Public Sub ShowaQuotes(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aQuotesWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aQuotesWorkWithWorkItem)("ValtatiaGeneric.aQuotesFillByJobSectionID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aQuotesWorkWithWorkItem)("ValtatiaGeneric.aQuotesFillByJobSectionID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByJobSectionID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace
