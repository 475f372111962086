Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aPartCategoriesWorkWithController
    Inherits WorkWithControllerBase(Of aPartCategoriesWorkItem, ValtatiaGeneric.aPartCategoriesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaPartCategoriesDataAdapter().Fill(dataSet, row("PartCategoryID"))
    End Sub

#Region "aParts ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aParts")> _
    Public Sub ShowaParts(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aPartsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aPartsWorkWithWorkItem)("ValtatiaGeneric.aPartsFillByPartCategoryID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aPartsWorkWithWorkItem)("ValtatiaGeneric.aPartsFillByPartCategoryID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByPartCategoryID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace
