Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xCompanyTypesWorkWithController
    Inherits WorkWithControllerBase(Of xCompanyTypesWorkItem, ValtatiaGeneric.xCompanyTypesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetxCompanyTypesDataAdapter().Fill(dataSet, row("CompanyTypeID"))
    End Sub

#Region "xCompanies ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("xCompanies")> _
    Public Sub ShowxCompanies(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As xCompaniesWorkWithWorkItem = WorkItem.Parent.Items.Get(Of xCompaniesWorkWithWorkItem)("ValtatiaGeneric.xCompaniesFillByCompanyTypeID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of xCompaniesWorkWithWorkItem)("ValtatiaGeneric.xCompaniesFillByCompanyTypeID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByCompanyTypeID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace
