Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aTestTypesWorkWithController
    Inherits WorkWithControllerBase(Of aTestTypesWorkItem, ValtatiaGeneric.aTestTypesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaTestTypesDataAdapter().Fill(dataSet, row("TestTypeID"))
    End Sub

#Region "aTests ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aTests")> _
    Public Sub ShowaTests(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aTestsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aTestsWorkWithWorkItem)("ValtatiaGeneric.aTestsFillByTestTypeID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aTestsWorkWithWorkItem)("ValtatiaGeneric.aTestsFillByTestTypeID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByTestTypeID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace
