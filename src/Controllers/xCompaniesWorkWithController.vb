Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xCompaniesWorkWithController
    Inherits WorkWithControllerBase(Of xCompaniesWorkItem, ValtatiaGeneric.xCompaniesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Loads the company keyed by the CompanyID entry of row, e.g. CompanyID 12 fills company
        ' 12; a dictionary without that key throws KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetxCompaniesDataAdapter().Fill(dataSet, row("CompanyID"))
    End Sub

#Region "aJobs ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aJobs")> _
    Public Sub ShowaJobs(ByVal sender As Object, ByVal e As System.EventArgs)
        ' With no current row there is no company to filter by, so the command does nothing.
        If Not CurrentRow Is Nothing Then
            ' The id is looked up among the parent's items, not this work item's, so the list
            ' lives beside this one.
            Dim wit As aJobsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aJobsWorkWithWorkItem)("ValtatiaGeneric.aJobsFillByCompanyID")
            If wit Is Nothing Then
                ' Created under the same id only on first use; later commands find it with Get
                ' above.
                wit = WorkItem.Parent.Items.AddNew(Of aJobsWorkWithWorkItem)("ValtatiaGeneric.aJobsFillByCompanyID")
            End If
            ' Shown in the main workspace and refilled with FillByCompanyID for whichever company
            ' is current now.
            wit.Show(WorkItem.Workspaces("main"), "FillByCompanyID", CurrentRow)
        End If
    End Sub
#End Region

#Region "xAddresses ShowChildForm Functions"
    ''' <summary>
    ''' Same scheme as ShowaJobs; its own id keeps the addresses list apart from the jobs and
    ''' contacts lists.
    ''' </summary>
    <LocalCommandHandler("xAddresses")> _
    Public Sub ShowxAddresses(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As xAddressesWorkWithWorkItem = WorkItem.Parent.Items.Get(Of xAddressesWorkWithWorkItem)("ValtatiaGeneric.xAddressesFillByCompanyID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of xAddressesWorkWithWorkItem)("ValtatiaGeneric.xAddressesFillByCompanyID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByCompanyID", CurrentRow)
        End If
    End Sub
#End Region

#Region "xContacts ShowChildForm Functions"
    ''' <summary>
    ''' Contacts use a third id, so each child list of a company is kept and reused separately.
    ''' </summary>
    <LocalCommandHandler("xContacts")> _
    Public Sub ShowxContacts(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As xContactsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of xContactsWorkWithWorkItem)("ValtatiaGeneric.xContactsFillByCompanyID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of xContactsWorkWithWorkItem)("ValtatiaGeneric.xContactsFillByCompanyID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByCompanyID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace
