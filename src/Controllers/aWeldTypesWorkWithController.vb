Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aWeldTypesWorkWithController
    Inherits WorkWithControllerBase(Of aWeldTypesWorkItem, ValtatiaGeneric.aWeldTypesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaWeldTypesDataAdapter().Fill(dataSet, row("WeldTypeID"))
    End Sub

#Region "aWelds ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aWelds")> _
    Public Sub ShowaWelds(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aWeldsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aWeldsWorkWithWorkItem)("ValtatiaGeneric.aWeldsFillByWeldTypeID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aWeldsWorkWithWorkItem)("ValtatiaGeneric.aWeldsFillByWeldTypeID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByWeldTypeID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace
