Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aMeasureUnitsWorkWithController
    Inherits WorkWithControllerBase(Of aMeasureUnitsWorkItem, ValtatiaGeneric.aMeasureUnitsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaMeasureUnitsDataAdapter().Fill(dataSet, row("MeasureUnitID"))
    End Sub

#Region "aParts ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aParts")> _
    Public Sub ShowaParts(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aPartsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aPartsWorkWithWorkItem)("ValtatiaGeneric.aPartsFillByMeasureUnitID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aPartsWorkWithWorkItem)("ValtatiaGeneric.aPartsFillByMeasureUnitID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByMeasureUnitID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace
